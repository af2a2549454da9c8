Imports System.Runtime.InteropServices

''' <summary>
''' Scripts call Divide by its DispId of 1, so that number must stay fixed.
''' </summary>
<Guid("632E4661-0BA0-4E49-BAB4-1C514156408C")> _
Public Interface cEditSolid
	' This interface is used for the 
	' functions in the Edit Menu Solid/Block submenu

	<DispId(1)> Function Divide(ByVal Name As String, ByVal N1 As Integer, ByVal N2 As Integer, ByVal N3 As Integer, ByRef NumberSolids As Integer, ByRef SolidName() As String) As Integer

End Interface
