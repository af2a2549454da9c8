' API class cBDRS_AA_L_07_CBoxMinBarRt
<System.Runtime.InteropServices.Guid("A2303515-CD6E-4212-A815-2EE0D9CB8327")> _
Public Interface cBDRS_AA_L_07_CBoxMinBarRt
	
	''' <summary>
	''' Reads one numeric capacity parameter, picked by RequestName and Item, into the ByRef Value.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart that takes the same keys as DispId 1.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
