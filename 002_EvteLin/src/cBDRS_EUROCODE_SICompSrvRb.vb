' Exposes to COM callers a get and a set of one numeric capacity parameter, each keyed by a
' request name and an item index.
Imports System.Runtime.InteropServices

<Guid("1CDA49FF-8409-4F49-8F32-B43D231F43BE")> _
Public Interface cBDRS_EUROCODE_SICompSrvRb

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
