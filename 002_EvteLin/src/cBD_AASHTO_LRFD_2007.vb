' Declares COM calls that get and set one Double preference, identified only by an integer item
' number.
Imports System.Runtime.InteropServices

<Guid("C41CCACF-3CB3-41BC-9157-DD0A1F788F32")> _
Public Interface cBD_AASHTO_LRFD_2007
	<DispId(1)> Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
