Imports System.Runtime.InteropServices

''' <summary>
''' Tendon objects of the model: names, drawing points, group assignments and deletion.
''' </summary>
<Guid("69070E55-F45C-4E64-83E5-E438FEF1CD7F")>
Public Interface cTendonObj
    ''' <summary>
    ''' ItemType is optional and defaults to eItemType.Objects, the same default GetDrawingPoint
    ''' uses.
    ''' </summary>
    <DispId(1)> Function Delete(Name As String, Optional ItemType As eItemType = eItemType.Objects) As Integer
    ''' <summary>
    ''' For the tendon Name, the point count, point names, story names and X, Y, Z arrays all come
    ''' back ByRef.
    ''' </summary>
    <DispId(2)> Function GetDrawingPoint(Name As String, ByRef NumberPoints As Integer, ByRef PointName() As String, ByRef Story() As String, ByRef X() As Double, ByRef Y() As Double, ByRef Z() As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(3)> Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer
    ''' <summary>
    ''' Takes no input; both outputs come back ByRef.
    ''' </summary>
    <DispId(4)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
End Interface
