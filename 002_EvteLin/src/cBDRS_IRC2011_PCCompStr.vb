' Lets COM callers read a numeric capacity parameter through the ByRef Value, or set one, by
' request name and item.
Imports System.Runtime.InteropServices

<Guid("4B7D4271-ED40-4953-A9FD-5FE19F5E9BBA")> _
Public Interface cBDRS_IRC2011_PCCompStr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
