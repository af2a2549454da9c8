' Defines a COM interface with one Get/Set pair for a named item's diaphragm beam section and top
' work point.
Option Strict Off
Option Explicit On
' API class cBCD_Beam
<System.Runtime.InteropServices.Guid("57ABA582-835F-467D-AE30-F976876D6DD8")> _
Public Interface cBCD_Beam
	<System.Runtime.InteropServices.DispId(1)> Function GetDiaphragmProp(ByVal Name As String, ByRef SectBeam As String, ByRef WorkPointTop As Double) As Integer
	
	''' <summary>
	''' Takes the same three fields in the same order as the getter, so values that were read can be
	''' written straight back.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetDiaphragmProp(ByVal Name As String, ByVal SectBeam As String, ByVal WorkPointTop As Double) As Integer

End Interface
