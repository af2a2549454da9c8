' Defines a COM interface for numeric capacity parameters of the T-beam minimum-bar rating check,
' keyed by request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CTBeamMinBarRt
<System.Runtime.InteropServices.Guid("B1001FCC-62A3-4B1E-B377-9829543DA61F")> _
Public Interface cBDRS_AA_L_07_CTBeamMinBarRt
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
