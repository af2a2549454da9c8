Imports System.Runtime.InteropServices

''' <summary>
''' Within a group, one assignment is selected by SpanName, SpliceDistance and Location together, as
''' Delete, Move and the one-splice methods show.
''' </summary>
<Guid("2457fa0a-460b-4781-a313-2e3b500a1867")> _
Public Interface cBMSpliceAssign
    ' Name: Name of valid bridge object group
    <DispId(1)> Function Count(ByVal Name As String, ByRef NumberSplices As Integer, ByRef SpanName() As String, ByRef SpliceDistance() As Double) As Integer

    ' Name: Name of existing bridge object group
    ' SpanName: Name of bridge span object that the support occurs within
    ' SpliceDistance: Assignment distance along the span measured from the start of the span
    ' SpliceProperty: The name of a splice object that is defined in the bridge model
    ' Location choices are:
    '   1 = Centreline
    '   2 = Support location
    ' Bearing is the direction angle that specifies the direction of the support
    <DispId(2)> Function AddNew(ByVal Name As String, ByVal SpanName As String, ByVal SpliceDistance As Double, ByVal SpliceProperty As String, ByVal Location As Integer, ByVal Bearing As String, ByRef ErrorMessage As String) As Integer

    ''' <summary>
    ''' Removes the single assignment that matches span, distance and Location.
    ''' </summary>
    <DispId(3)> Function Delete(ByVal Name As String, ByVal SpanName As String, ByVal SpliceDistance As Double, ByVal Location As Integer) As Integer

    ''' <summary>
    ''' Clears every splice assignment on the named span within this group.
    ''' </summary>
    <DispId(4)> Function DeleteAll(ByVal Name As String, ByVal SpanName As String) As Integer

    ''' <summary>
    ''' Keeps the span and Location and changes only the distance; ErrorMessage is ByRef, as it is
    ''' on AddNew.
    ''' </summary>
    <DispId(5)> Function Move(ByVal Name As String, ByVal SpanName As String, ByVal SpliceDistance As Double, ByVal Location As Integer, ByVal NewSpliceDistance As Double, ByRef ErrorMessage As String) As Integer

    ''' <summary>
    ''' Reads the property and bearing of one assignment.
    ''' </summary>
    <DispId(6)> Function GetOneSplice(ByVal Name As String, ByVal SpanName As String, ByVal SpliceDistance As Double, ByVal Location As Integer, ByRef SpliceProperty As String, ByRef Bearing As String) As Integer

    ''' <summary>
    ''' Location is part of the key here, not a field the call changes.
    ''' </summary>
    <DispId(7)> Function SetOneSplice(ByVal Name As String, ByVal SpanName As String, ByVal SpliceDistance As Double, ByVal Location As Integer, ByVal SpliceProperty As String, ByVal Bearing As String) As Integer

    ''' <summary>
    ''' Count returns only spans and distances; this call adds Location, property and bearing for
    ''' each entry.
    ''' </summary>
    <DispId(8)> Function GetAllSplices(ByVal Name As String, ByRef NumberSplices As Integer, ByRef SpanName() As String, ByRef SpliceDistance() As Double, ByRef Location() As Integer, ByRef SpliceProperty() As String, ByRef Bearing() As String) As Integer

End Interface
