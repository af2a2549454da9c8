' Declares the COM interface for named bent definitions. It covers list management, general cap
' beam and support data, and the superstructure connection for single-line and double-line
' supports. It also covers column, seismic hinge, top moment release and wall data. Multi-valued
' data moves as several arrays per call, all passed ByRef in both the getters and the setters.
Imports System.Runtime.InteropServices

<Guid("851e4eca-d0ea-4710-ad08-157d7be20405")> _
Public Interface cBMBent

  <DispId(1)> Function Count() As Integer

  <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
  
  <DispId(3)> Function Delete(ByVal Name As String) As Integer

  <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

  <DispId(5)> Function AddNew(ByRef Name As String) As Integer

  <DispId(6)> Function AddCopy(ByRef Name As String, ByVal BentToCopy As String) As Integer

  ''' <summary>
  ''' GetGeneralData and SetGeneralData share one parameter order. NumberColumns belongs to this
  ''' general data, while the column values themselves go through GetColumnData and SetColumnData.
  ''' </summary>
  <DispId(7)> Function GetGeneralData(ByVal Name As String, ByRef CapBeamSection As String, _
  ByRef CapBeamLength As Double, ByRef SupportType As Integer, ByRef NumberColumns As Integer, _
  ByRef Foundation As String, ByRef BentType As Integer) As Integer

  <DispId(8)> Function SetGeneralData(ByVal Name As String, ByVal CapBeamSection As String, _
  ByVal CapBeamLength As Double, ByVal SupportType As Integer, ByVal NumberColumns As Integer, _
  ByVal Foundation As String, ByVal BentType As Integer) As Integer


  ''' <summary>
  ''' The single-line form stores one Integer connection. The double-line pair below keeps separate
  ''' Before and After groups, each holding a connection and two distances.
  ''' </summary>
  <DispId(9)> Function GetSuperConnectionSingleLine(ByVal Name As String, ByRef SuperConnection As Integer) As Integer
  <DispId(10)> Function SetSuperConnectionSingleLine(ByVal Name As String, ByVal SuperConnection As Integer) As Integer


  ''' <summary>
  ''' The getter returns the Before group first and then the After group.
  ''' SetSuperConnectionDoubleLine takes the same seven arguments ByVal in the same order.
  ''' </summary>
  <DispId(11)> Function GetSuperConnectionDoubleLine(ByVal Name As String, _
  ByRef BeforeSuperConnection As Integer, _
  ByRef BeforeDistanceToBearingLine As Double, _
  ByRef BeforeDistanceToEndOfGirder As Double, _
  ByRef AfterSuperConnection As Integer, _
  ByRef AfterDistanceToBearingLine As Double, _
  ByRef AfterDistanceToEndOfGirder As Double) As Integer


  <DispId(12)> Function SetSuperConnectionDoubleLine(ByVal Name As String, _
  ByVal BeforeSuperConnection As Integer, _
  ByVal BeforeDistanceToBearingLine As Double, _
  ByVal BeforeDistanceToEndOfGirder As Double, _
  ByVal AfterSuperConnection As Integer, _
  ByVal AfterDistanceToBearingLine As Double, _
  ByVal AfterDistanceToEndOfGirder As Double) As Integer


  ''' <summary>
  ''' Returns five arrays in one call: section and foundation names as String, and distance, height
  ''' and angle as Double.
  ''' </summary>
  <DispId(13)> Function GetColumnData(ByVal Name As String, _
  ByRef Section() As String, _
  ByRef Distance() As Double, _
  ByRef Height() As Double, _
  ByRef Angle() As Double, _
  ByRef Foundation() As String) As Integer


  ''' <summary>
  ''' The setter takes the same five arrays, also ByRef, in the same order as GetColumnData.
  ''' </summary>
  <DispId(14)> Function SetColumnData(ByVal Name As String, _
  ByRef Section() As String, _
  ByRef Distance() As Double, _
  ByRef Height() As Double, _
  ByRef Angle() As Double, _
  ByRef Foundation() As String) As Integer


  ''' <summary>
  ''' Seismic hinge data pairs two Double arrays of relative heights, longitudinal and transverse,
  ''' with two String arrays naming the top and bottom hinge properties.
  ''' </summary>
  <DispId(15)> Function GetSeismicHingeData(ByVal Name As String, _
  ByRef RelHeightLongitudinal() As Double, _
  ByRef RelHeightTransverse() As Double, _
  ByRef HingePropTop() As String, _
  ByRef HingePropBottom() As String) As Integer


  <DispId(16)> Function SetSeismicHingeData(ByVal Name As String, _
  ByRef RelHeightLongitudinal() As Double, _
  ByRef RelHeightTransverse() As Double, _
  ByRef HingePropTop() As String, _
  ByRef HingePropBottom() As String) As Integer


  ''' <summary>
  ''' Release types come as three Integer arrays and stiffnesses as three Double arrays, one of each
  ''' for R1, R2 and R3.
  ''' </summary>
  <DispId(17)> Function GetTopMomentReleaseData(ByVal Name As String, _
  ByRef R1Type() As Integer, _
  ByRef R2Type() As Integer, _
  ByRef R3Type() As Integer, _
  ByRef R1Stiffness() As Double, _
  ByRef R2Stiffness() As Double, _
  ByRef R3Stiffness() As Double) As Integer

  ''' <summary>
  ''' The setter takes the same six arrays ByRef in the same order as the getter.
  ''' </summary>
  <DispId(18)> Function SetTopMomentReleaseData(ByVal Name As String, _
  ByRef R1Type() As Integer, _
  ByRef R2Type() As Integer, _
  ByRef R3Type() As Integer, _
  ByRef R1Stiffness() As Double, _
  ByRef R2Stiffness() As Double, _
  ByRef R3Stiffness() As Double) As Integer


  ''' <summary>
  ''' NumWallSections and NumDivsInWidth are single counts, while the other six values are arrays.
  ''' In the getter, every one of them is a ByRef output.
  ''' </summary>
  <DispId(19)> Function GetWallData(ByVal Name As String, _
  ByRef NumWallSections As Integer, _
  ByRef WallSectMaterial() As String, _
  ByRef Thickness() As Double, _
  ByRef Width() As Double, _
  ByRef Height() As Double, _
  ByRef WidthOffset() As Double, _
  ByRef NumDivsInHeight() As Integer, _
  ByRef NumDivsInWidth As Integer) As Integer

  ''' <summary>
  ''' In the setter the two counts become ByVal inputs, while the six arrays stay ByRef.
  ''' </summary>
  <DispId(20)> Function SetWallData(ByVal Name As String, _
  ByVal NumWallSections As Integer, _
  ByRef WallSectMaterial() As String, _
  ByRef Thickness() As Double, _
  ByRef Width() As Double, _
  ByRef Height() As Double, _
  ByRef WidthOffset() As Double, _
  ByRef NumDivsInHeight() As Integer, _
  ByVal NumDivsInWidth As Integer) As Integer

End Interface
