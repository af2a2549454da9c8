' Defines a COM interface for numeric capacity parameters of the slab flexure check, keyed by
' request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CSlabFlex
<System.Runtime.InteropServices.Guid("57B3FA4D-B8B6-45F7-8DAA-A3DB552FAAEA")> _
Public Interface cBDRS_AA_L_07_CSlabFlex

	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer

	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
