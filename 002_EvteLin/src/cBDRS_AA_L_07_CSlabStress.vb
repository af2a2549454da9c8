' API class cBDRS_AA_L_07_CSlabStress
<System.Runtime.InteropServices.Guid("A259FE92-0D81-4072-A8B6-D5A3557D4BA6")> _
Public Interface cBDRS_AA_L_07_CSlabStress
	
	''' <summary>
	''' Reads one numeric capacity parameter, chosen by RequestName and Item, into the ByRef Value.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart that takes the same keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
