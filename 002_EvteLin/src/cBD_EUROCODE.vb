' Declares COM calls that get and set one Double preference, identified only by an integer item
' number.
Imports System.Runtime.InteropServices

<Guid("30C8F24B-7AF9-408C-B72E-83B8FBEE64EF")> _
Public Interface cBD_EUROCODE
	<DispId(1)> Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
