' Defines a COM interface for slab service-rating capacity parameters, keyed by request name and
' Item. It has separate Get/Set pairs for numeric and string values.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CSlabServiceRt
<System.Runtime.InteropServices.Guid("6190373E-1F1C-42C6-9F11-810E9AE0BC60")> _
Public Interface cBDRS_AA_L_07_CSlabServiceRt
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Same keys as DispId 1, but Value is returned as a String.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	
	<System.Runtime.InteropServices.DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
	''' <summary>
	''' String write counterpart of DispId 2.
	''' </summary>
	<System.Runtime.InteropServices.DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
	
End Interface
