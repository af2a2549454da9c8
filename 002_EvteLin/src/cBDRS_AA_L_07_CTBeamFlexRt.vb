' Defines a COM interface for numeric capacity parameters of the T-beam flexure rating check,
' keyed by request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CTBeamFlexRt
<System.Runtime.InteropServices.Guid("A9D43BB8-550E-498F-8191-B84B57F558AB")> _
Public Interface cBDRS_AA_L_07_CTBeamFlexRt
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
