' Defines a COM interface for numeric capacity parameters of a minimum-bar rating check, keyed by
' request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CBox2MinBarRt
<System.Runtime.InteropServices.Guid("3F3C934C-1EF4-413A-AF50-2980F25AE3BA")> _
Public Interface cBDRS_AA_L_07_CBox2MinBarRt

	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer

	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
