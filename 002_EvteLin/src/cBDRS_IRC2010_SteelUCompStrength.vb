' Gives COM clients a read and a write of one numeric capacity parameter; the Guid and DispIds fix
' what clients bind to.
Imports System.Runtime.InteropServices

<Guid("3D490763-8FC4-44FA-9CA4-CDEFFD21AA60")> _
Public Interface cBDRS_IRC2010_SteelUCompStrength

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
