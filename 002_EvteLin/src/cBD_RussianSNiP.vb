' Declares COM calls that get and set one Double preference, identified only by an integer item
' number.
Imports System.Runtime.InteropServices

<Guid("9EB60DEE-BD50-462D-854C-7FC247911218")> _
Public Interface cBD_RussianSNiP
	<DispId(1)> Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
