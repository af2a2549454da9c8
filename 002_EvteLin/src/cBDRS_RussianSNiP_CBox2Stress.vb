' Lets COM callers read a numeric capacity parameter through the ByRef Value, or set one, by
' request name and item.
Imports System.Runtime.InteropServices

<Guid("AF9D3E84-8BD6-4E06-886D-59D34433B52F")> _
Public Interface cBDRS_RussianSNiP_CBox2Stress

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
