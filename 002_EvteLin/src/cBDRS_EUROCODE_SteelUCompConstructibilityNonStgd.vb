' Reads and writes numeric parameters for COM callers: capacity parameters keyed by request name
' and item, and demand parameters that also need a demand name.
Imports System.Runtime.InteropServices

<Guid("6A5C06F8-0F51-48C4-90D6-24DD385224D0")> _
Public Interface cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Demand calls add a DemandName key ahead of the item.
    ''' </summary>
    <DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
