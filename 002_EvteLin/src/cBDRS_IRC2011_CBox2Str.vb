' Lets COM callers read a numeric capacity parameter through the ByRef Value, or set one, by
' request name and item.
Imports System.Runtime.InteropServices

<Guid("D769EC90-D7A3-4065-ACB9-05EDF9D31EAE")> _
Public Interface cBDRS_IRC2011_CBox2Str

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
