Imports System.Runtime.InteropServices

''' <summary>
''' The Guid attribute gives COM clients a fixed identity for this interface.
''' </summary>
<Guid("23384163-4F3D-436E-8203-FE95F8023E01")> _
Public Interface cBD_IRC2011
	''' <summary>
	''' Value is passed ByRef, so the preference's value is returned through it.
	''' </summary>
	<DispId(1)> Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
