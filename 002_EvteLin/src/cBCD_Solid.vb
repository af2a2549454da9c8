' Defines a COM interface with one Get/Set pair for a named solid diaphragm's Thickness.
Option Strict Off
Option Explicit On
' API class cBCD_Solid
<System.Runtime.InteropServices.Guid("F3EA87D7-C5BA-45C1-88FC-E4A68B8E74B0")> _
Public Interface cBCD_Solid
	''' <summary>
	''' Thickness comes back through the ByRef argument.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetDiaphragmProp(ByVal Name As String, ByRef Thickness As Double) As Integer
	
	<System.Runtime.InteropServices.DispId(2)> Function SetDiaphragmProp(ByVal Name As String, ByVal Thickness As Double) As Integer

End Interface
