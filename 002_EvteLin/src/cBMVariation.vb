Imports System.Runtime.InteropServices

''' <summary>
''' Unlike the other array-based methods, GetVariation and SetVariation take no count argument. The
''' array length carries it, which is why all four arrays must match in length. Entry i pairs
''' SegmentType(i), Distance(i), DimensionChange(i) and Slope(i). SegmentType codes here start at 0
''' for Linear, whereas the tendon layout codes use 1 for Linear, so the two code sets cannot be
''' mixed. AddNew and AddCopy return the program-chosen name through the ByRef Name.
''' </summary>
<Guid("bedcda8f-777f-4918-80f5-b23a3b470826")> _
Public Interface cBMVariation
    ' Returns the number of Bridge Object Dimension Variation defined in the model
    <DispId(1)> Function Count() As Integer

    ' Returns the list of Bridge Object Dimension Variation in the array and the array size
    ' Upon entering the function, NumberNames has the array size; upon returning, NumberNames has the array size
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer

    ' Deletes the specified Bridge Object Dimension Variation
    <DispId(3)> Function Delete(ByVal Name As String) As Integer

    ' Changes the name of the specified Bridge Object Dimension Variation
    ' Newname is the new name of the Bridge Object Dimension Variation
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

    ' Adds a new Bridge Object Dimension Variation
    ' NewName is automatically prescribed by the program.
    <DispId(5)> Function AddNew(ByRef Name As String) As Integer

    ' Adds a new Bridge Object Dimension Variation by copying an existing one
    ' NewName is automatically prescribed by the program.
    ' VariationToCopy must be an existing variation name
    ' VariationToCopy = "" uses the first variation in the list
    <DispId(6)> Function AddCopy(ByRef Name As String, ByVal VariationToCopy As String) As Integer

    ' Retrieves the Bridge Object Dimension Variation for the specified name
    ' SegmentType choices are:
    '   0 = Linear
    '   1 = Circular
    '   2 = Parabolic
    ' all arrays must have the same number of elements
    ' the array values must be increasing
    <DispId(7)> Function GetVariation(ByVal Name As String, ByRef SegmentType() As Integer, ByRef Distance() As Double, ByRef DimensionChange() As Double, ByRef Slope() As Double) As Integer

    ' Sets the Bridge Object Dimension Variation for the valid name
    ' SegmentType choices are:
    '   0 = Linear
    '   1 = Circular
    '   2 = Parabolic
    ' all arrays must have the same number of elements
    ' the array values must be increasing
    <DispId(8)> Function SetVariation(ByVal Name As String, ByRef SegmentType() As Integer, ByRef Distance() As Double, ByRef DimensionChange() As Double, ByRef Slope() As Double) As Integer

End Interface
