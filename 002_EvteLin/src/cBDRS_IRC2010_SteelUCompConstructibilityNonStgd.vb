' Serves COM callers numeric capacity parameters keyed by request name and item, plus demand
' parameters that also need a demand name to pick the value.
Imports System.Runtime.InteropServices

<Guid("F14CB0C2-9F99-4DC0-9DBB-4A3B311C18E8")> _
Public Interface cBDRS_IRC2010_SteelUCompConstructibilityNonStgd

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Demand calls take DemandName between the request name and the item.
    ''' </summary>
    <DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
