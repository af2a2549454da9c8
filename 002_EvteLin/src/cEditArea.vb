' Declares the COM-visible contract for area-editing operations. The Guid fixes the interface
' identity, and each DispId fixes the number that late-bound callers dispatch through, so neither
' can change once clients exist. Every member returns an Integer, and results such as new area
' names come back through ByRef arguments.
Imports System.Runtime.InteropServices

<Guid("72C88327-0F13-427D-BCAE-F1F777FF35AB")> _
Public Interface cEditArea
	' This interface is used for the 
	' functions in the Edit Menu AREA submenu

	<DispId(1)> Function ChangeConnectivity(ByVal Name As String, ByVal NumberPoints As Integer, ByRef Point() As String) As Integer
	''' <summary>
	''' Only Name, MeshType and the two ByRef outputs are required; any omitted optional argument
	''' takes its declared default, such as 2 for N1 and N2.
	''' </summary>
	<DispId(2)> Function Divide(ByVal Name As String, ByVal MeshType As Integer, ByRef NumberAreas As Integer, ByRef AreaName() As String, Optional ByVal N1 As Integer = 2, Optional ByVal N2 As Integer = 2, Optional ByVal MaxSize1 As Double = 0, Optional ByVal MaxSize2 As Double = 0, Optional ByVal PointOnEdgeFromGrid As Boolean = False, Optional ByVal PointOnEdgeFromLine As Boolean = False, Optional ByVal PointOnEdgeFromPoint As Boolean = False, Optional ByVal ExtendCookieCutLines As Boolean = False, Optional ByVal Rotation As Double = 0, Optional ByVal MaxSizeGeneral As Double = 0, Optional ByVal LocalAxesOnEdge As Boolean = False, Optional ByVal LocalAxesOnFace As Boolean = False, Optional ByVal RestraintsOnEdge As Boolean = False, Optional ByVal RestraintsOnFace As Boolean = False) As Integer
	<DispId(3)> Function ExpandShrink(ByVal OffsetType As Integer, ByVal Offset As Double) As Integer
	<DispId(4)> Function Merge(ByRef NumberAreas As Integer, ByRef AreaName() As String) As Integer
	<DispId(5)> Function PointAdd() As Integer
	<DispId(6)> Function PointRemove() As Integer
End Interface
