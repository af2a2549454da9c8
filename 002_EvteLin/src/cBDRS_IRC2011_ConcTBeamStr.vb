' Offers COM callers one numeric capacity parameter to read or write, addressed by a request name
' and an integer item.
Imports System.Runtime.InteropServices

<Guid("F300CB46-803A-4E3A-9C0C-5E47664C64A6")> _
Public Interface cBDRS_IRC2011_ConcTBeamStr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
