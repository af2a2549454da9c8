' Declares the COM interface for per-girder restrainer overwrites at a bent, keyed by Name,
' SpanNameBeforeBent and GirderNumber. Entries are listed with Count and managed with AddNew,
' AddCopy, Delete and ClearAllOverwrites. Each entry can carry a restrainer property name and a
' restrainer elevation, and each of these comes with its own Include Boolean.
Imports System.Runtime.InteropServices

<Guid("b10c6c3b-4138-49cd-9171-ea6d21d20506")> _
Public Interface cBMBentAssignSuperstructureRestrainerOverwrite

  ''' <summary>
  ''' Hands back the number of overwrite entries and the array of overwritten girder numbers through
  ''' ByRef arguments.
  ''' </summary>
  <DispId(1)> Function Count(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByRef NumberOverwriteAssignments As Integer, _
  ByRef OverwrittenGirder() As Integer) As Integer

  <DispId(2)> Function AddNew(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer) As Integer

  ''' <summary>
  ''' Takes GirderNumberToCopy as the source girder, next to the target GirderNumber.
  ''' </summary>
  <DispId(3)> Function AddCopy(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer, _
  ByVal GirderNumberToCopy As Integer) As Integer

  <DispId(4)> Function Delete(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer) As Integer

  ''' <summary>
  ''' Takes exactly the same three keys as Delete.
  ''' </summary>
  <DispId(5)> Function ClearAllOverwrites(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer) As Integer


  <DispId(6)> Function GetRestrainerProperty(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef RestrainerProperty As String) As Integer

  <DispId(7)> Function SetRestrainerProperty(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal RestrainerProperty As String) As Integer

  ''' <summary>
  ''' Elevation is a Double that the getter returns ByRef and the setter takes ByVal, with Include
  ''' placed before it in both.
  ''' </summary>
  <DispId(8)> Function GetRestrainerElevation(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef RestrainerElevation As Double) As Integer

  <DispId(9)> Function SetRestrainerElevation(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal GirderNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal RestrainerElevation As Double) As Integer

End Interface
