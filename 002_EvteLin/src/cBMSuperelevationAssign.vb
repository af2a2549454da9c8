Imports System.Runtime.InteropServices

''' <summary>
''' A group uses either a constant slope or a user station table, as selected by the GetOption code.
''' Read that code first to know whether GetConstant or GetUser applies. Values are percentages, so
''' a cross slope that rises 0.02 per unit of run is passed as 2, not 0.02. In GetUser and SetUser,
''' Station and Value are paired by index.
''' </summary>
<Guid("5b8da4d6-e0be-436e-95f1-c13e25aa3db2")>
Public Interface cBMSuperelevationAssign

    ' Name: Name of an existing Bridge Object Group
    ' Superelevation option choices are:
    '   0 = Constant
    '   1 = User defined
    <DispId(1)>
    Function GetOption(ByVal Name As String, ByRef SuperelevationOption As Integer) As Integer

    ' Name: Name of an existing Bridge Object Group
    ' Value is the superelevation slope measured from horizontal measured as rise/run expressed as a percent
    <DispId(2)>
    Function GetConstant(ByVal Name As String, ByRef Value As Double) As Integer

    ' Name: Name of an existing Bridge Object Group
    ' Value is the superelevation slope measured from horizontal measured as rise/run expressed as a percent
    <DispId(3)>
    Function SetConstant(ByVal Name As String, ByVal Value As Double) As Integer

    ' Name: Name of an existing Bridge Object Group
    ' Stations must have NumberValues elements
    ' Each Station has an associated cross slope Value defined along the bridge horizontal alignment
    ' The Values are defined as superelevation slope measured from horizontal measured as rise/run expressed as a percent
    ' NumberValues defines the array size
    ' This defines a user assignment where the superelevation varies linearly between distances
    <DispId(4)>
    Function GetUser(ByVal Name As String, ByRef NumberValues As Integer, ByRef Station() As Double, ByRef Value() As Double) As Integer

    ' Name: Name of an existing Bridge Object Group
    ' Stations must have NumberValues elements
    ' Each Station has an associated cross slope Value defined along the bridge horizontal alignment
    ' The Values are defined as superelevation slope measured from horizontal measured as rise/run expressed as a percent
    ' NumberValues defines the array size
    ' This defines a user assignment where the superelevation varies linearly between distances
    <DispId(5)>
    Function SetUser(ByVal Name As String, ByVal NumberValues As Integer, ByRef Station() As Double, ByRef Value() As Double) As Integer

End Interface
