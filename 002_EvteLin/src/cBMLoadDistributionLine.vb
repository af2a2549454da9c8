Imports System.Runtime.InteropServices

''' <summary>
''' This interface shares its member layout and DispIds with cBMLoadDistributionPoint, so one client
''' routine can drive either. They differ only in the LoadType codes listed on methods 7 and 8.
''' LoadValue, ReferenceLocation and LoadDistance describe a single location per distribution,
''' unlike the left and right pairs of the Area form. GetLoadDistribution and SetLoadDistribution
''' pass the same fields in the same order, so values read from one can be handed to the other as
''' they stand.
''' </summary>
<Guid("d26d4c88-62e5-49f6-8ad1-ec4e9684a338")> _
Public Interface cBMLoadDistributionLine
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
    ' DistanceType choices are:
    '   1 = Absolute Distance
    '   2 = Relative Distance (from start to end of Group ranges)
    ' LoadType choices are:
    '   1 = Partial Line Load
    '   2 = Total Patch Area
    <DispId(7)> Function GetLoadDistribution(ByVal Name As String, ByRef LoadType As Integer, ByRef CoordSystem As String, ByRef Direction As Integer, ByRef LoadValue As Double, ByRef ReferenceLocation As Integer, ByRef LoadDistance As Double) As Integer

    ' Sets the Bridge Object Load Distribution for the specified Bridge Object Load Group
    ' LoadType choices are:
    '   1 = Sidl
    '   2 = Live
    ' Direction choices are:
    '   1 = Local 1
    '   2 = Local 2
    '   3 = Local 3
    ' DistanceType choices are:
    '   1 = Absolute Distance
    '   2 = Relative Distance (from start to end of Group ranges)
    ' LoadType choices are:
    '   1 = Partial Line Load
    '   2 = Total Patch Area
    <DispId(8)> Function SetLoadDistribution(ByVal Name As String, ByVal LoadType As Integer, ByVal CoordSystem As String, ByVal Direction As Integer, ByVal LoadValue As Double, ByVal ReferenceLocation As Integer, ByVal LoadDistance As Double) As Integer

End Interface
