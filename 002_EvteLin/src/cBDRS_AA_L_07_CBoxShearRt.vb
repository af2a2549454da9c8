' Defines a COM interface for shear-rating capacity parameters, keyed by request name and Item. It
' has numeric and string Get/Set pairs, since each method's Value has a fixed type.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CBoxShearRt
<System.Runtime.InteropServices.Guid("CF87AC4A-1FEC-467C-8B2D-0F61856A6FE1")> _
Public Interface cBDRS_AA_L_07_CBoxShearRt
	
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
