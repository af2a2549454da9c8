' Defines a COM interface for precast composite shear-rating parameters, keyed by request name and
' Item. It has numeric and string Get/Set pairs, since each method's Value has a fixed type.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_PCCShearRt
<System.Runtime.InteropServices.Guid("D68FCAF1-775E-42A5-9AAF-4F6010F10427")> _
Public Interface cBDRS_AA_L_07_PCCShearRt
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' String form of the getter at DispId 1.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	
	<System.Runtime.InteropServices.DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
	''' <summary>
	''' String form of the setter at DispId 3.
	''' </summary>
	<System.Runtime.InteropServices.DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
	
End Interface
