' Offers COM callers one numeric capacity parameter to read or write, addressed by a request name
' and an integer item.
Imports System.Runtime.InteropServices

<Guid("93B0B689-3662-4772-BEFE-5C9ED4086595")> _
Public Interface cBDRS_IRC2010_SteelUCompConstructibility

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
