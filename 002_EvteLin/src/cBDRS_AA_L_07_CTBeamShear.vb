' Defines a COM interface for T-beam shear capacity parameters, keyed by request name and Item. It
' has one Get/Set pair for numeric values and another for string values.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CTBeamShear
<System.Runtime.InteropServices.Guid("B4117B0E-6F8F-4BD6-BFC9-2E3310E417E2")> _
Public Interface cBDRS_AA_L_07_CTBeamShear
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' String-valued items are read here, because the numeric getter's Value is a Double.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	
	<System.Runtime.InteropServices.DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
	''' <summary>
	''' Writes a string-valued item with the same keys as DispId 2.
	''' </summary>
	<System.Runtime.InteropServices.DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
	
End Interface
