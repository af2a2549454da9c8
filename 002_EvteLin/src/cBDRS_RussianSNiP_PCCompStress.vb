' Declares a COM-visible pair of calls that read and write one numeric capacity setting, picked by
' request name and item index.
Imports System.Runtime.InteropServices

<Guid("AEF197C8-3199-43CC-B062-CEFB823FE28B")> _
Public Interface cBDRS_RussianSNiP_PCCompStress
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
