' Declares COM calls that get and set one Double preference, identified only by an integer item
' number.
Imports System.Runtime.InteropServices

<Guid("70190437-2421-4412-8DDA-497BC3D6C2DD")> _
Public Interface cBD_AASHTO_STD_2002
	<DispId(1)> Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
