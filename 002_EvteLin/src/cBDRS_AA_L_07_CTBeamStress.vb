' Defines a COM interface for T-beam stress numeric capacity parameters; a single Get/Set pair is
' keyed by request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CTBeamStress
<System.Runtime.InteropServices.Guid("CD938357-5994-4BDC-9C4A-008D3D5B530B")> _
Public Interface cBDRS_AA_L_07_CTBeamStress
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Takes the same keys as the getter at DispId 1.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
