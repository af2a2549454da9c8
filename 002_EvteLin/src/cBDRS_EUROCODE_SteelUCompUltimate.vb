' Exposes a get and a set of a numeric capacity parameter to COM clients; each call returns an
' Integer result besides the value.
Imports System.Runtime.InteropServices

<Guid("39759E47-28EC-4622-A4D0-887763ADA8D3")> _
Public Interface cBDRS_EUROCODE_SteelUCompUltimate

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
