' Declares COM calls that read and write one Double capacity setting, picked by request name and
' item index, with the getter returning it ByRef.
Imports System.Runtime.InteropServices

<Guid("88CE0F43-DE72-4EE2-83D7-E007868C7055")> _
Public Interface cBDRSub_IRC_112_ColumnServiceCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
