' Declares COM calls that read and write one Double capacity setting, picked by request name and
' item index, with the getter returning it ByRef.
Imports System.Runtime.InteropServices

<Guid("977854AE-8B73-44CE-97EC-79D7E531F728")> _
Public Interface cBDRSub_IRC_112_ColumnStrength
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
