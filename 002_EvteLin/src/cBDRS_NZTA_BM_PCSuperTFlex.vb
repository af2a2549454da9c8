' Gives COM clients a read and a write of one numeric capacity parameter, chosen by request name
' and item index.
Imports System.Runtime.InteropServices

<Guid("39977F42-BAEF-4870-8CB4-6A531C34BA74")> _
Public Interface cBDRS_NZTA_BM_PCSuperTFlex

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
