' Declares the COM contract for point-editing operations; each returns an Integer and reports
' affected points through ByRef count and name arguments.
Imports System.Runtime.InteropServices

<Guid("67761402-B408-4B43-A72E-4A434C5EAE78")> _
Public Interface cEditPoint
	' This interface is used for the 
	' functions in the Edit Menu POINT submenu

	<DispId(1)> Function Align(ByVal MyType As Integer, ByVal Ordinate As Double, ByRef NumberPoints As Integer, ByRef PointName() As String) As Integer
	<DispId(2)> Function ChangeCoordinates(ByVal Name As String, ByVal X As Double, ByVal Y As Double, ByVal Z As Double) As Integer
	''' <summary>
	''' Takes the next DispId and adds an optional NoRefresh flag, leaving the DispId 2 signature
	''' unchanged for callers already bound to it.
	''' </summary>
	<DispId(3)> Function ChangeCoordinates_1(ByVal Name As String, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, Optional ByVal NoRefresh As Boolean = False) As Integer
	<DispId(4)> Function Connect(ByRef NumberPoints As Integer, ByRef PointName() As String) As Integer
	<DispId(5)> Function Disconnect(ByRef NumberPoints As Integer, ByRef PointName() As String) As Integer
	<DispId(6)> Function Merge(ByVal MergeTol As Double, ByRef NumberPoints As Integer, ByRef PointName() As String) As Integer
End Interface
