' Gives COM callers a get and a set of a numeric capacity parameter; the Guid and DispIds fix the
' identity that clients bind to.
Imports System.Runtime.InteropServices

<Guid("5E3DC247-DBE8-4FEA-8BBE-83A7A2089F91")> _
Public Interface cBDRS_EUROCODE_SteelUCompConstructibility

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
