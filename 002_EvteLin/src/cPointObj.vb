Imports System.Runtime.InteropServices

''' <summary>
''' Point objects of the model: names, coordinates, group assignments and new points.
''' </summary>
<Guid("2D7F9D4B-D3E1-426A-BAD1-7F971CFB5FDC")>
Public Interface cPointObj
    ''' <summary>
    ''' Name is ByRef, so the implementer hands back the point's name. UserName, CSys, MergeOff and
    ''' MergeNumber are passed in by value.
    ''' </summary>
    <DispId(1)> Function AddCartesian(X As Double, Y As Double, Z As Double, ByRef Name As String, UserName As String, CSys As String, MergeOff As Boolean, MergeNumber As Integer) As Integer
    ''' <summary>
    ''' Names and X, Y, Z come back as ByRef arrays, with the coordinates given in CSys, which is
    ''' passed in.
    ''' </summary>
    <DispId(2)> Function GetAllPoints(ByRef NumberNames As Integer, ByRef MyName() As String, ByRef X() As Double, ByRef Y() As Double, ByRef Z() As Double, CSys As String) As Integer
    <DispId(3)> Function GetCoordCartesian(Name As String, ByRef X As Double, ByRef Y As Double, ByRef Z As Double, CSys As String) As Integer
    <DispId(4)> Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer
    <DispId(5)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
    ''' <summary>
    ''' Like GetNameList, but limited to the points on StoryName.
    ''' </summary>
    <DispId(6)> Function GetNameListOnStory(StoryName As String, ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
End Interface
