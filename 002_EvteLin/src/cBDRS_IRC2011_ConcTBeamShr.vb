' Reads and writes capacity parameters for COM callers by request name and item, as numbers or as
' strings.
Imports System.Runtime.InteropServices

<Guid("60233867-F896-4BE4-82D7-AB224A7045A0")> _
Public Interface cBDRS_IRC2011_ConcTBeamShr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' String variants take the same request name and item arguments as the numeric calls, with a
    ''' String Value.
    ''' </summary>
    <DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer


End Interface
