' Gives COM clients a read and a write of one numeric capacity parameter, chosen by request name
' and item index.
Imports System.Runtime.InteropServices

<Guid("566DC7FB-CF80-4D79-86C5-82629024B180")> _
Public Interface cBDRS_IRC2011_CBoxFlex

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
