' Exposes to COM callers a get and a set of a numeric capacity parameter, keyed by request name
' and item.
Imports System.Runtime.InteropServices

<Guid("ACCD31D8-DE52-494C-981A-2077A01F4065")> _
Public Interface cBDRS_IRC2011_CBox2Flex

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
