' Declares COM calls that read and write one Double capacity setting, picked by request name and
' item index, with the getter returning it ByRef.
Imports System.Runtime.InteropServices

<Guid("40E01ABB-80E1-4696-A770-9306EDEF953B")> _
Public Interface cBDRSub_AASHTO_LRFD_ColumnStrength
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
