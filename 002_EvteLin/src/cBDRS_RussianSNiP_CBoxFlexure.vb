' Gives COM clients a read and a write of one numeric capacity parameter, chosen by request name
' and item index.
Imports System.Runtime.InteropServices

<Guid("22F1417D-B693-44EE-96A3-DEA579857B39")> _
Public Interface cBDRS_RussianSNiP_CBoxFlexure

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
