' Defines a COM interface for numeric capacity parameters of a principal check, keyed by request
' name and Item number.
Option Strict Off
Option Explicit On
' API class cBDRS_AA_L_07_CBoxPrin
<System.Runtime.InteropServices.Guid("1053D63D-BD76-430B-B511-16C711DC5BED")> _
Public Interface cBDRS_AA_L_07_CBoxPrin
	
	<System.Runtime.InteropServices.DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' Write counterpart of DispId 1, with identical keys.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
End Interface
