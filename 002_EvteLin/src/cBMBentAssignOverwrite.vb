' Declares the COM interface for per-bearing overwrites at a bent. Each overwrite is addressed by
' four keys: Name, SpanNameBeforeBent, BearingLocation and BearingNumber. Count reports which
' bearings carry overwrites, and AddNew, AddCopy, Delete and ClearAll manage the entries. Each
' Get/Set pair reads or writes one overwritten value together with an Include Boolean. It mirrors
' the abutment overwrite interface, except for the extra SpanNameBeforeBent key and the missing
' foundation spring pair.
Imports System.Runtime.InteropServices

<Guid("82b3e7c6-4466-4b80-8f4d-addcd39598d5")> _
Public Interface cBMBentAssignOverwrite

  ''' <summary>
  ''' Hands back the number of overwrite assignments and the array of overwritten bearing numbers
  ''' through ByRef. The array is ByRef so the callee can replace it with an array of its own
  ''' length.
  ''' </summary>
  <DispId(1)> Function Count(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByRef NumberOverwriteAssignments As Integer, _
  ByRef OverwrittenBearing() As Integer) As Integer

  ''' <summary>
  ''' Adds an overwrite entry for the bearing given by BearingNumber, at this bent and bearing
  ''' location.
  ''' </summary>
  <DispId(2)> Function AddNew(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer) As Integer

  ''' <summary>
  ''' Takes BearingNumberToCopy as the source bearing, next to the target BearingNumber.
  ''' </summary>
  <DispId(3)> Function AddCopy(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal BearingNumberToCopy As Integer) As Integer

  <DispId(4)> Function Delete(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer) As Integer

  ''' <summary>
  ''' Takes exactly the same four keys as Delete.
  ''' </summary>
  <DispId(5)> Function ClearAll(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer) As Integer


  ''' <summary>
  ''' From here on, each Get takes the four keys followed by ByRef Include and value, and the
  ''' matching Set takes the same arguments ByVal in the same order.
  ''' </summary>
  <DispId(6)> Function GetBearingProperty(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef BearingProperty As String) As Integer

  <DispId(7)> Function SetBearingProperty(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal BearingProperty As String) As Integer

  ''' <summary>
  ''' The Second pair repeats the bearing property layout as a separate String entry for the same
  ''' bearing.
  ''' </summary>
  <DispId(8)> Function GetBearingPropertySecond(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef BearingProperty As String) As Integer

  <DispId(9)> Function SetBearingPropertySecond(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal BearingProperty As String) As Integer


  ''' <summary>
  ''' The restrainer property, like the bearing properties, is a String name.
  ''' </summary>
  <DispId(10)> Function GetRestrainerProperty(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef RestrainerProperty As String) As Integer

  <DispId(11)> Function SetRestrainerProperty(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal RestrainerProperty As String) As Integer


  ''' <summary>
  ''' Elevation, rotation angle and offset are all Double values.
  ''' </summary>
  <DispId(12)> Function GetBearingElevation(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef BearingElevation As Double) As Integer

  <DispId(13)> Function SetBearingElevation(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal BearingElevation As Double) As Integer

  <DispId(14)> Function GetBearingRotationAngle(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef RotationAngle As Double) As Integer

  <DispId(15)> Function SetBearingRotationAngle(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal RotationAngle As Double) As Integer


  <DispId(16)> Function GetBearingOffset(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef BearingOffset As Double) As Integer

  <DispId(17)> Function SetBearingOffset(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal BearingOffset As Double) As Integer


  ''' <summary>
  ''' The bearing count for steel U girders is the only Integer value among these pairs.
  ''' </summary>
  <DispId(18)> Function GetNumberBearingsForSteelUGirder(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByRef Include As Boolean, _
  ByRef NumberBearings As Integer) As Integer

  <DispId(19)> Function SetNumberBearingsForSteelUGirder(ByVal Name As String, _
  ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, _
  ByVal BearingNumber As Integer, _
  ByVal Include As Boolean, _
  ByVal NumberBearings As Integer) As Integer

End Interface
