' Declares COM calls that read and write one Double capacity setting, picked by request name and
' item index, with the getter returning it ByRef.
Imports System.Runtime.InteropServices

<Guid("494B487A-8BA4-4C12-B221-47E15206A0DC")> _
Public Interface cBDRSub_AASHTO_LRFD_ColumnServiceCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
