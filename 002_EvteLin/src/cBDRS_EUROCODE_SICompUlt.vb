' Lets COM callers read a numeric capacity parameter back through the ByRef Value argument, or
' write one, keyed by request name and item.
Imports System.Runtime.InteropServices

<Guid("9C12FE02-09EF-455C-8DD3-408074F4B4B0")> _
Public Interface cBDRS_EUROCODE_SICompUlt

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
