Imports System.Runtime.InteropServices

<Guid("281dc948-38b1-487e-8dd4-caca99a50902")> _
Public Interface cBMPrestressTendonAssign
    ' This function determines how many tendons are assigned to a girder object
    ' Name is the name of a bridge girder group and must conform to the guid formatting as defined in the Global Parameters
    <DispId(1)> Function Count(ByVal Name As String, ByRef NumberTendons As Integer, ByRef TendonName() As String) As Integer

    ' This function adds a new tendon to the girdersegment.  It also assigns the tendon at the end of the girder via start and end reference spans and stations and positions.
    <DispId(2)> Function AddNew(ByVal Name As String, ByRef ProgramDefinedNewTendonName As String) As Integer

    ' This function copies tendon geometry and end point assignments of the copied tendon to the current tendon.
    <DispId(3)> Function AddCopy(ByVal Name As String, ByVal TendonNameToCopy As String, ByRef ProgramDefinedNewTendonName As String) As Integer

    ' This function copies tendon geometry and end point assignments of the copied tendon to all girders.
    <DispId(4)> Function CopyToAllGirders(ByVal Name As String, ByVal TendonNameToCopy As String, ByVal DeleteCopiedTendon As Boolean, ByRef ProgramDefinedNewTendonName() As String) As Integer

    ' This function deletes a tendon defined in the girder object.
    <DispId(5)> Function Delete(ByVal Name As String, ByVal TendonName As String) As Integer

    ' Changes the name of the tendon in the girder object to another name.
    <DispId(6)> Function ChangeName(ByVal Name As String, ByVal TendonName As String, ByVal NewTendonName As String) As Integer

    ' Moves the tendon ends while retaining the geometry. 
    'Option: 
    '   1 = Move Start Point Horizontal
    '   2 = Move Start Point Vertical
    '   3 = Move End Point Horizontal
    '   4 = Move End Point Vertical
    <DispId(7)> Function Move(ByVal Name As String, ByVal TendonName As String, ByVal MoveOption As Integer, ByVal HorizValue As Double, ByVal VertValue As Double) As Integer

    ' Gets the vertical profile of a tendon in the girder object.
    '  This returns the offset of tending horizontally measured from the user-defined reference line
    '  to the user-specified position on the cross-section. 
    <DispId(8)> Function GetTabulatedTendonProfile(ByVal Name As String, ByVal TendonName As String, ByRef NumberPoints As Integer, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef GlobalZ() As Double, ByRef TendonDistance() As Double) As Integer

    ' Modifies the vertical profile of a tendon in the girder object. 
    'ShapeOption choices are:
    '  1 = Parabolic
    '  2 = Circular
    '  3 = User Defined
    'SpanDefinitionOption choices are:
    '   1 = Span by span
    '   2 = just symmetrical half
    <DispId(9)> Function QuickStartVerticalLayout(ByVal Name As String, ByVal TendonName As String, ByVal ShapeOption As Integer, ByVal SpanDefinitionOption As Integer) As Integer

    ' Modifies the horizontal profile of a tendon in the girder object. 
    'ShapeOption choices are:
    '  1 = Parabolic
    '  2 = Circular
    '  3 = User Defined
    'SpanDefinitionOption choices are:
    '   1 = Span by span
    '   2 = just symmetrical half
    <DispId(10)> Function QuickStartHorizontalLayout(ByVal Name As String, ByVal TendonName As String, ByVal ShapeOption As Integer, ByVal SpanDefinitionOption As Integer) As Integer

    ' Determines a tendon's assignment to a girder object.  It is identified by its start point assignment and its end point assignment.
    ' StartDistanceType choices are:
    '    0 = Absolute Distance From End of Bridge
    '    1 = Relative Distance
    '    2 = Percent Distance
    ' StartReferenceLocation choices are:
    '    1 = End of Bridge
    '    2 = Start of Span
    '    3 = End of Span
    ' EndDistanceType choices are:
    '   0 = Absolute Distance from End of Bridge
    '   1 = Relative Distance (absolute distance from the start of the group ranges)
    '   2 = Percentage Distance (percent of the distance from start to end of group)
    ' EndGeometryReferenceLocation choices are:
    '   0 = End of Bridge
    '   1 = Start of Span
    '   2 = End of Span
    <DispId(11)> Function GetTendonEndPoints(ByVal Name As String, ByVal TendonName As String, ByRef StartReferenceSpan As String, ByRef StartReferenceLocation As Integer, ByRef StartDistanceType As Integer, ByRef StartOffsetFromReferenceLocation As Double, ByRef EndReferenceSpan As String, ByRef EndReferenceLocation As Integer, ByRef EndDistanceType As Integer, ByRef EndOffsetFromReferenceLocation As Double) As Integer

    ' Modifies the tendon assignment in the girder object.  It also assigns the tendon at the end of the girder by modifying the current assigned spans, stations and positions.
    ' StartDistanceType choices are:
    '    0 = Absolute Distance From End of Bridge
    '    1 = Relative Distance
    '    2 = Percent Distance
    ' StartReferenceLocation choices are:
    '    1 = End of Bridge
    '    2 = Start of Span
    '    3 = End of Span
    ' EndDistanceType choices are:
    '   0 = Absolute Distance from End of Bridge
    '   1 = Relative Distance (absolute distance from the start of the group ranges)
    '   2 = Percentage Distance (percent of the distance from start to end of group)
    ' EndGeometryReferenceLocation choices are:
    '   0 = End of Bridge
    '   1 = Start of Span
    '   2 = End of Span
    <DispId(12)> Function SetTendonEndPoints(ByVal Name As String, ByVal TendonName As String, ByRef StartReferenceSpan As String, ByRef StartReferenceLocation As Integer, ByRef StartDistanceType As Integer, ByRef StartOffsetFromReferenceLocation As Double, ByRef EndReferenceSpan As String, ByRef EndReferenceLocation As Integer, ByRef EndDistanceType As Integer, ByRef EndOffsetFromReferenceLocation As Double) As Integer

    ' Gets the tendon general parameters of the tendon in a girder object.
    'ReferenceLine choices are:
    '  0 = Top of girder
    '  1 = Centroid
    '  2 = Bottom of girder
    'ModelingOption choices are:
    '  0 = Transfer
    '  1 = Final
    <DispId(13)> Function GetGeneralParameters(ByVal Name As String, ByVal TendonName As String, ByRef ReferenceLine As Integer, ByRef ModelingOption As Integer) As Integer

    ' Sets the tendon general parameters of the tendon in a girder object.
    'ReferenceLine choices are:
    '  0 = Top of girder
    '  1 = Centroid
    '  2 = Bottom of girder
    'ModelingOption choices are:
    '  0 = Transfer
    '  1 = Final
    <DispId(14)> Function SetGeneralParameters(ByVal Name As String, ByVal TendonName As String, ByVal ReferenceLine As Integer, ByVal ModelingOption As Integer) As Integer

    ' Gets the tendon parameters of the tendon in a girder object.   
    ' Jack from choices are:
    '   0 = One end
    '   1 = Both end
    '   2 = Divide the jacking with both ends
    <DispId(15)> Function GetTendonParameters(ByVal Name As String, ByVal TendonName As String, ByRef JackFrom As Integer, ByRef MaterialName As String, ByRef TendonArea As Double, ByRef MaxDiscretizationLength As Double) As Integer

    ' Sets the tendon parameters of the tendon in a girder object. 
    ' Jack from choices are:
    '   0 = One end
    '   1 = Both end
    '   2 = Divide the jacking with both ends
    <DispId(16)> Function SetTendonParameters(ByVal Name As String, ByVal TendonName As String, ByVal JackFrom As Integer, ByVal MaterialName As String, ByVal TendonArea As Double, ByVal MaxDiscretizationLength As Double) As Integer

    ' Gets the tendon design parameters of the tendon in the girder object.
    ' Bonding Type choices are:
    '  2 = Bonded
    '  1 = Unbonded
    <DispId(17)> Function GetTendonDesignParameters(ByVal Name As String, ByVal TendonName As String, ByRef BondingType As Integer, ByRef DuctDiameter As Double) As Integer

    ' Sets the tendon design parameters of the tendon in the girder object.
    ' Bonding Type choices are:
    '  2 = Bonded
    '  1 = Unbonded
    <DispId(18)> Function SetTendonDesignParameters(ByVal Name As String, ByVal TendonName As String, ByVal BondingType As Integer, ByVal DuctDiameter As Double) As Integer

    ' Gets the tendon loss parameters of the tendon in the girder object.
    ' This returns the loss coefficients for the tendon being defined in the girder object.
    <DispId(19)> Function GetTendonLossParameters(ByVal Name As String, ByVal TendonName As String, ByRef CurvatureCoefficient As Double, ByRef WobbleCoefficient As Double, ByRef AnchorageSetSlip As Double, ByRef ElasticShorteningStress As Double, ByRef CreepStress As Double, ByRef ShrinkageStress As Double, ByRef SteelRelaxationStress As Double) As Integer

    ' Sets the tendon loss parameters of the tendon in the girder object.
    ' This specifies the loss coefficients for the tendon being defined in the girder object.
    <DispId(20)> Function SetTendonLossParameters(ByVal Name As String, ByVal TendonName As String, ByVal CurvatureCoefficient As Double, ByVal WobbleCoefficient As Double, ByVal AnchorageSetSlip As Double, ByVal ElasticShorteningStress As Double, ByVal CreepStress As Double, ByVal ShrinkageStress As Double, ByVal SteelRelaxationStress As Double) As Integer

    ' Returns the tendon load in tendon defined in the girder object.
    ' Tendon load pattern option is defined in Bridge Load Patterns tendon load.
    'LoadType choices are:
    '   1 = Stress
    '   2 = Force
    <DispId(21)> Function GetTendonLoad(ByVal Name As String, ByVal TendonName As String, ByRef TendonLoadPattern As String, ByRef LoadType As Integer, ByRef LoadValue As Double) As Integer

    ' Sets the tendon load in the girder object.
    <DispId(22)> Function SetTendonLoad(ByVal Name As String, ByVal TendonName As String, ByRef TendonLoadPattern As String, ByRef LoadType As Integer, ByRef LoadValue As Double) As Integer

    ' Gets the vertical profile of the tendon defined in the girder object
    ' This returns the offset of tending horizontally measured from the user-defined reference line
    ' to the user-specified position on the cross-section.
    ' NumberPoints is always the size of the input coordinate arrays - do not use Count
    ' SegmentType choices are:
    '  1 = Linear
    '  2 = Circular
    '  3 = Parabolic
    ' SegmentLengthType choices are:
    '  1 = Master and End Segment - the program automatically calculates the geometry for all other nodes
    '  2 = Two Point - the program prescribes two points along the profile (Tendon Distance, Vertical Offset and Slope)
    '  3 = Circular Point - this shall represent the radius only for a circular curve.
    <DispId(23)> Function GetVerticalLayout(ByVal Name As String, ByVal TendonName As String, ByRef NumberPoints As Integer, ByRef SegmentType() As Integer, ByRef SegmentLengthType() As Integer, ByRef TendonDistance() As Double, ByRef VerticalOffset() As Double, ByRef Slope() As Double) As Integer

    ' Modifies the vertical profile of a tendon in the girder object.     
    ' SegmentType choices are:
    '  1 = Linear
    '  2 = Circular
    '  3 = Parabolic
    ' SegmentLengthType choices are:
    '  1 = Master and End Segment - the program automatically calculates the geometry for all other nodes
    '  2 = Two Point - the program prescribes two points along the profile (Tendon Distance, Vertical Offset and Slope)
    '  3 = Circular Point - this shall represent the radius only for a circular curve
    <DispId(24)> Function SetVerticalLayout(ByVal Name As String, ByVal TendonName As String, ByVal NumberPoints As Integer, ByRef SegmentType() As Integer, ByRef SegmentLengthType() As Integer, ByRef TendonDistance() As Double, ByRef VerticalOffset() As Double, ByRef Slope() As Double) As Integer

    ' Returns the horizontal profile of the tendon defined in the girder object
    ' This returns the offset of tending horizontally measured from the user-defined reference line
    ' to the user-specified position on the cross-section.
    ' NumberPoints is always the size of the input coordinate arrays - do not use Count
    ' SegmentType choices are:
    '  1 = Linear
    '  2 = Circular
    '  3 = Parabolic
    ' SegmentLengthType choices are:
    '  1 = Master and End Segment - the program automatically calculates the geometry for all other nodes
    '  2 = Two Point - the program prescribes two points along the profile (Tendon Distance, Horizontal Offset and Slope)
    '  3 = Circular Point - this shall represent the radius only for a circular curve
    <DispId(25)> Function GetHorizontalLayout(ByVal Name As String, ByVal TendonName As String, ByRef NumberPoints As Integer, ByRef SegmentType() As Integer, ByRef SegmentLengthType() As Integer, ByRef TendonDistance() As Double, ByRef HorizontalOffset() As Double, ByRef Slope() As Double) As Integer

    ' Modifies the horizontal profile of the tendon in the girder
    ' SegmentType choices are:
    '  1 = Linear
    '  2 = Circular
    '  3 = Parabolic
    ' SegmentLengthType choices are:
    '  1 = Master and End Segment - the program automatically calculates the geometry for all other nodes
    '  2 = Two Point - the program prescribes two points along the profile (Tendon Distance, Horizontal Offset and Slope)
    '  3 = Circular Point - this shall represent the radius only for a circular curve
    <DispId(26)> Function SetHorizontalLayout(ByVal Name As String, ByVal TendonName As String, ByVal NumberPoints As Integer, ByRef SegmentType() As Integer, ByRef SegmentLengthType() As Integer, ByRef TendonDistance() As Double, ByRef HorizontalOffset() As Double, ByRef Slope() As Double) As Integer

End Interface
