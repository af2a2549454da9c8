' Exposes to COM callers a get and a set of a numeric capacity parameter, keyed by request name
' and item.
Imports System.Runtime.InteropServices

<Guid("390314A1-E755-4FD5-93BA-5463B7E34C91")> _
Public Interface cBDRS_IRC2010_SteelUCompRebar

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
