' Reads and writes capacity parameters for COM callers by request name and item, in both numeric
' and String forms.
Imports System.Runtime.InteropServices

<Guid("FF33F8D4-E5B5-48CE-B9D1-40AFCD717C29")> _
Public Interface cBDRS_IRC2011_ConcSlabShr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' GetCapacityParamString returns its text through the ByRef Value and an Integer result, like
    ''' the numeric get.
    ''' </summary>
    <DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer


End Interface
