' Gives COM callers a read and a write of one numeric capacity parameter, chosen by request name
' and item index.
Imports System.Runtime.InteropServices

<Guid("A62B1337-DEC0-4139-BB1F-A88F4D2A3359")> _
Public Interface cBDRS_IRC2010_SteelICompConstructibility

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer


End Interface
