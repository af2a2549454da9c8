' Reads a numeric capacity parameter into the ByRef Value, or writes one, for COM callers, by
' request name and item index.
Imports System.Runtime.InteropServices

<Guid("D7409A92-D1EE-4BC0-9A87-86745B271A0E")> _
Public Interface cBDRS_IRC2010_SteelUCompService

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer


End Interface
