' Defines a COM interface for numeric capacity parameters of a flexure rating check, keyed by
' request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CBoxFlexRt
<System.Runtime.InteropServices.Guid("5B8F1825-3932-44E7-9B3A-53AB00718F99")> _
Public Interface cBDRS_AA_L_07_CBoxFlexRt
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
