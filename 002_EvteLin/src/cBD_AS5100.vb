' Declares COM calls that get and set one Double preference, identified only by an integer item
' number.
Imports System.Runtime.InteropServices

<Guid("287BDC75-1425-48C4-9F44-F3DC6C1C7164")> _
Public Interface cBD_AS5100
	<DispId(1)> Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
