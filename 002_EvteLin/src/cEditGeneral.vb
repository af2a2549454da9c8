' Declares the COM contract for edit operations that span several object kinds: moving, extruding
' points to frames, frames to areas and areas to solids, and replicating. Members are declared in
' a different order from their DispIds. Late-bound callers resolve members by DispId, while
' early-bound callers use the declared order as vtable slots, so both the numbers and the
' declaration order must stay fixed.
Imports System.Runtime.InteropServices

<Guid("B3347F9A-D0A8-4EE1-AF9C-A96DBB4D4E8A")> _
Public Interface cEditGeneral
	' This interface is used for the 
	' functions in the Edit Menu that pertain
	' to more than one type of object.

	<DispId(5)> Function Move(ByVal DX As Double, ByVal DY As Double, ByVal DZ As Double) As Integer
	''' <summary>
	''' NumberAreas is passed in by value here, unlike NumberSolids in the area-to-solid members,
	''' which is ByRef; AreaName() stays ByRef so a new array can be returned to the caller.
	''' </summary>
	<DispId(1)> Function ExtrudeFrameToAreaLinear(ByVal Name As String, ByVal PropName As String, ByVal DX As Double, ByVal DY As Double, ByVal DZ As Double, ByVal NumberAreas As Integer, ByRef AreaName() As String, Optional ByVal Remove As Boolean = False) As Integer
	<DispId(2)> Function ExtrudeFrameToAreaRadial(ByVal Name As String, ByVal PropName As String, ByVal RotateAxis As Integer, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal IncrementAng As Double, ByVal TotalRise As Double, ByVal NumberAreas As Integer, ByRef AreaName() As String, Optional ByVal Remove As Boolean = False) As Integer
	<DispId(3)> Function ExtrudePointToFrameLinear(ByVal Name As String, ByVal PropName As String, ByVal DX As Double, ByVal DY As Double, ByVal DZ As Double, ByVal NumberFrames As Integer, ByRef FrameName() As String) As Integer
	<DispId(4)> Function ExtrudePointToFrameRadial(ByVal Name As String, ByVal PropName As String, ByVal RotateAxis As Integer, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal IncrementAng As Double, ByVal TotalRise As Double, ByVal NumberFrames As Integer, ByRef FrameName() As String) As Integer
	''' <summary>
	''' The solid extrusions take DispIds 9 to 11, after the replicate members' 6 to 8, so a newly
	''' added member needs an unused number such as 12.
	''' </summary>
	<DispId(9)> Function ExtrudeAreaToSolidLinearNormal(ByVal Name As String, ByVal PropName As String, ByVal NPlus3 As Integer, ByVal TPlus3 As Double, ByVal NMinus3 As Integer, ByVal TMinus3 As Double, ByRef NumberSolids As Integer, ByRef SolidName() As String, Optional ByVal Remove As Boolean = False) As Integer
	<DispId(10)> Function ExtrudeAreaToSolidLinearUser(ByVal Name As String, ByVal PropName As String, ByVal DX As Double, ByVal DY As Double, ByVal DZ As Double, ByVal Number As Integer, ByRef NumberSolids As Integer, ByRef SolidName() As String, Optional ByVal Remove As Boolean = False) As Integer
	<DispId(11)> Function ExtrudeAreaToSolidRadial(ByVal Name As String, ByVal PropName As String, ByVal RotateAxis As Integer, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal IncrementAng As Double, ByVal TotalRise As Double, ByVal Number As Integer, ByRef NumberSolids As Integer, ByRef SolidName() As String, Optional ByVal Remove As Boolean = False) As Integer
	''' <summary>
	''' Each replicate member returns names and types as two ByRef arrays alongside NumberObjects,
	''' and each defaults Remove to False when it is omitted.
	''' </summary>
	<DispId(6)> Function ReplicateLinear(ByVal DX As Double, ByVal DY As Double, ByVal DZ As Double, ByVal Number As Integer, ByRef NumberObjects As Integer, ByRef ObjectName() As String, ByRef ObjectType() As Integer, Optional ByVal Remove As Boolean = False) As Integer
	<DispId(7)> Function ReplicateMirror(ByVal Plane As Integer, ByVal X1 As Double, ByVal Y1 As Double, ByVal Z1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal Z2 As Double, ByVal X3 As Double, ByVal Y3 As Double, ByVal Z3 As Double, ByRef NumberObjects As Integer, ByRef ObjectName() As String, ByRef ObjectType() As Integer, Optional ByVal Remove As Boolean = False) As Integer
	<DispId(8)> Function ReplicateRadial(ByVal RotateAxis As Integer, ByVal X1 As Double, ByVal Y1 As Double, ByVal Z1 As Double, ByVal X2 As Double, ByVal Y2 As Double, ByVal Z2 As Double, ByVal Number As Integer, ByVal Ang As Double, ByRef NumberObjects As Integer, ByRef ObjectName() As String, ByRef ObjectType() As Integer, Optional ByVal Remove As Boolean = False) As Integer
End Interface
