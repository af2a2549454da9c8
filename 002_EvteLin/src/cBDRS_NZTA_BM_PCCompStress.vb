' Lets COM callers read a numeric capacity parameter through the ByRef Value, or set one, by
' request name and item.
Imports System.Runtime.InteropServices

<Guid("7744A302-29FB-4DC3-AEA6-6870108D8D31")> _
Public Interface cBDRS_NZTA_BM_PCCompStress

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
