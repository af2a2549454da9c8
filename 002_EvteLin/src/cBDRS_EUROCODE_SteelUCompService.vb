' Offers COM callers one numeric capacity parameter to read or write, addressed by a request name
' and an integer item.
Imports System.Runtime.InteropServices

<Guid("BC60CBB0-738E-468D-8146-999AB625680A")> _
Public Interface cBDRS_EUROCODE_SteelUCompService

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
