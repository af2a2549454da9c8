' Defines a COM interface for numeric capacity parameters of the precast composite flexure check,
' keyed by request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_PCCompFlex
<System.Runtime.InteropServices.Guid("DFA3CFCC-468A-412E-8ED5-70DE71259B56")> _
Public Interface cBDRS_AA_L_07_PCCompFlex
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
