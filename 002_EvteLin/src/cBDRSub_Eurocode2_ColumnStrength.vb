' Declares COM calls that read and write one Double capacity setting, picked by request name and
' item index, with the getter returning it ByRef.
Imports System.Runtime.InteropServices

<Guid("34837BB4-0F3C-4EA4-AF97-AED037A365C5")> _
Public Interface cBDRSub_Eurocode2_ColumnStrength
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
