' Defines a COM interface for numeric capacity parameters of one rating check; each value is
' addressed by request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CBox2FlexRt
<System.Runtime.InteropServices.Guid("5117934D-4F02-42D1-B5C9-A473147E1188")> _
Public Interface cBDRS_AA_L_07_CBox2FlexRt

	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer

	''' <summary>
	''' Uses the same keys as GetCapacityParam, so a value that was read can be written back
	''' unchanged.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
