' Declares COM calls that read and write capacity settings picked by request name and item index,
' in a Double form and a String form; each getter returns its value through a ByRef argument.
Imports System.Runtime.InteropServices

<Guid("8F223EDE-9063-46CB-98BE-17D12CBDE249")> _
Public Interface cBDRS_RussianSNiP_PCCompShear
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface
