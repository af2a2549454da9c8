' Reads and writes capacity parameters for COM callers by request name and item, as numbers or as
' strings.
Imports System.Runtime.InteropServices

<Guid("940113D7-CE05-4796-ABC4-1637119A9940")> _
Public Interface cBDRS_IRC2011_CBoxShr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' String variants share the request name and item arguments of the numeric calls; only the
    ''' Value type differs.
    ''' </summary>
    <DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer


End Interface
