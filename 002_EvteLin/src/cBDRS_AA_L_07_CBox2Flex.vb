' API class cBDRS_AA_L_07_CBox2Flex
<System.Runtime.InteropServices.Guid("A3696A72-CDF8-4190-AB40-017DF651A3BA")> _
Public Interface cBDRS_AA_L_07_CBox2Flex
	
	''' <summary>
	''' Reads one numeric capacity parameter, chosen by Item for the named request, into the ByRef
	''' Value.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart that takes the same RequestName and Item keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
