' API class cBDRS_AA_L_07_CBoxFlex
<System.Runtime.InteropServices.Guid("95B58FA2-E336-46B4-991F-10122FA67EA8")> _
Public Interface cBDRS_AA_L_07_CBoxFlex
	
	''' <summary>
	''' Reads one numeric capacity parameter, selected by Item for the named request, into the ByRef
	''' Value.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart that takes the same RequestName and Item keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
