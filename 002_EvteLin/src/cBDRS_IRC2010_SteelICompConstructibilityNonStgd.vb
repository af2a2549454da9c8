' Reads and writes numeric parameters for COM callers: capacity values keyed by request name and
' item, and demand values that also take a demand name.
Imports System.Runtime.InteropServices

<Guid("72B95BEC-172C-411D-B452-4599B04F171A")> _
Public Interface cBDRS_IRC2010_SteelICompConstructibilityNonStgd

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Demand calls need the DemandName as well as the request name and item.
    ''' </summary>
    <DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer


End Interface
