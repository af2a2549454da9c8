' API class cBDRS_AA_L_07_CBoxShear
<System.Runtime.InteropServices.Guid("E1B7E9D2-4412-4B4F-BE0E-2CE12CA4DA11")> _
Public Interface cBDRS_AA_L_07_CBoxShear
	
	''' <summary>
	''' Reads a numeric capacity parameter for the named request, selected by Item.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' String-valued items use this method, because DispId 1 returns a Double.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	
	''' <summary>
	''' Numeric write, keyed like DispId 1.
	''' </summary>
	<System.Runtime.InteropServices.DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
	''' <summary>
	''' String write, keyed like DispId 2.
	''' </summary>
	<System.Runtime.InteropServices.DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
	
End Interface
