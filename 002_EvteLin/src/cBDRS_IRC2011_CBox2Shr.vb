' Reads and writes capacity parameters for COM callers by request name and item, in a numeric form
' and in a String form.
Imports System.Runtime.InteropServices

<Guid("B9138D6E-D5F2-46F9-A0A9-E9CC9B385C04")> _
Public Interface cBDRS_IRC2011_CBox2Shr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' The String variants take the same request name and item arguments as the numeric calls, with
    ''' a String Value.
    ''' </summary>
    <DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
    <DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer


End Interface
