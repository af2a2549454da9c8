' API class cBDRS_AA_L_07_CTBeamFlex
<System.Runtime.InteropServices.Guid("82766900-9D29-4B65-A479-1017B6A851BF")> _
Public Interface cBDRS_AA_L_07_CTBeamFlex
	
	''' <summary>
	''' Reads one numeric capacity parameter, selected by Item for the named request, into Value.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart with the same RequestName and Item keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
