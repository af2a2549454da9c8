Imports System.Runtime.InteropServices

''' <summary>
''' Area distributions take a left and a right edge value, each with its own reference location and
''' distance, where Point and Line take a single location. GetNameList takes NumberNames ByRef
''' alongside the array, so both the caller's count and array may be replaced on return. AddNew and
''' AddCopy take Name ByRef and return the program-chosen name in it. Pass a variable rather than a
''' literal when that name is needed afterwards.
''' </summary>
<Guid("0246a4f9-fb23-4733-9d58-332a369df516")> _
Public Interface cBMLoadDistributionArea
    ' Returns the number of Bridge Object Load Distributions
    <DispId(1)> Function Count() As Integer

    ' Returns the list of Bridge Object Name in the array 
    ' Upon entering the function, NumberNames has the array size; upon returning, NumberNames has the array size
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer

    ' Deletes the specified Bridge Object Load Distribution
    <DispId(3)> Function Delete(ByVal Name As String) As Integer

    ' Changes the name of the specified Bridge Object Load Distribution
    ' Newname is the new name of the Bridge Object Load Distribution
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

    ' Adds a new Bridge Object Load Distribution
    ' NewName is automatically prescribed by the program.
    ' Preset LoadType as: 
    '   Sidl
    '   Live
    '   Temperature
    <DispId(5)> Function AddNew(ByRef Name As String) As Integer

    ' Adds a new Bridge Object Load Distribution by copying an existing one, assigning the given name, if it doesn't already exist, or modifying it if it does
    ' LoadDistributionToCopy must be:
    '   SIDL
    '   "Live"
    '   A defined Temperature Gradient Load Distribution
    ' Name is automatically prescribed by the program.
    <DispId(6)> Function AddCopy(ByRef Name As String, ByVal LoadDistributionToCopy As String) As Integer

    ' Retrieves the Bridge Object Load Distributionfor the specified Bridge Object Load Group
    ' LoadType choices are:
    '   1 = Sidl
    '   2 = Live
    ' Direction choices are:
    '   1 = Local 1
    '   2 = Local 2
    '   3 = Local 3
    <DispId(7)> Function GetLoadDistribution(ByVal Name As String, ByRef LoadType As Integer, ByRef CoordSystem As String, ByRef Direction As Integer, ByRef LeftEdgeValue As Double, ByRef RightEdgeValue As Double, ByRef LeftReferenceLocation As Integer, ByRef LeftLoadDistance As Double, ByRef RightReferenceLocation As Integer, ByRef RightLoadDistance As Double) As Integer

    ' Sets the Bridge Object Load Distribution for the specified Bridge Object Load Group
    ' LoadType choices are:
    '   1 = Sidl
    '   2 = Live
    ' Direction choices are:
    '   1 = Local 1
    '   2 = Local 2
    '   3 = Local 3
    <DispId(8)> Function SetLoadDistribution(ByVal Name As String, ByVal LoadType As Integer, ByVal CoordSystem As String, ByVal Direction As Integer, ByVal LeftEdgeValue As Double, ByVal RightEdgeValue As Double, ByVal LeftReferenceLocation As Integer, ByVal LeftLoadDistance As Double, ByVal RightReferenceLocation As Integer, ByVal RightLoadDistance As Double) As Integer

End Interface
