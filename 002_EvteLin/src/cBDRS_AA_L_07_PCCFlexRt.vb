' Defines a COM interface for numeric capacity parameters of the precast composite flexure rating,
' keyed by request name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_PCCFlexRt
<System.Runtime.InteropServices.Guid("A8376528-F801-4B4D-862A-F5DDCCB77A16")> _
Public Interface cBDRS_AA_L_07_PCCFlexRt
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
