' Gives COM clients a read and a write of one numeric capacity parameter, chosen by request name
' and item index.
Imports System.Runtime.InteropServices

<Guid("6AA29077-E594-431C-A86A-DC8795047C15")> _
Public Interface cBDRS_IRC2011_ConcTBeamFlex

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
