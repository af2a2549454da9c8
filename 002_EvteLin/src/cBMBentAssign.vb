' Declares the COM interface for assigning data to a bent placed in a named item. Each call is
' keyed by Name and SpanNameBeforeBent. It covers the support name, the bent property and
' direction, the location, superstructure continuity with diaphragms and restrainer, and bearing
' assignments at an integer BearingLocation. Two read-only properties expose the interfaces that
' hold exceptions at the same bent.
Imports System.Runtime.InteropServices

<Guid("7dc7ca91-ed12-4ef6-97e8-1b90b49bc9c3")> _
Public Interface cBMBentAssign

  ''' <summary>
  ''' Per-bearing overwrites, addressed by the same keys plus BearingLocation and BearingNumber.
  ''' </summary>
  <DispId(1)> ReadOnly Property Overwrite() As cBMBentAssignOverwrite

  ''' <summary>
  ''' Per-girder restrainer overwrites, addressed by the same keys plus GirderNumber.
  ''' </summary>
  <DispId(2)> ReadOnly Property SuperstructureRestrainerOverwrite() As cBMBentAssignSuperstructureRestrainerOverwrite

  ''' <summary>
  ''' The brackets only escape the identifier, so the parameter is still Name.
  ''' </summary>
  <DispId(3)> Function GetSupportName(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
    ByRef BentSupportName As String) As Integer

  <DispId(4)> Function SetSupportName(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
    ByVal BentSupportName As String) As Integer


  ''' <summary>
  ''' Gets the bent property and direction as String names. SetBentAssignment takes the same two
  ''' values ByVal.
  ''' </summary>
  <DispId(5)> Function GetBentAssignment(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
  ByRef BentProperty As String, ByRef BentDirection As String) As Integer

  <DispId(6)> Function SetBentAssignment(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
    ByVal BentProperty As String, ByVal BentDirection As String) As Integer


  <DispId(7)> Function GetBentLocation(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
  ByRef Elevation As Double, ByRef HorizontalOffset As Double) As Integer

  ''' <summary>
  ''' This setter takes Elevation and HorizontalOffset ByRef, as the getter does.
  ''' </summary>
  <DispId(8)> Function SetBentLocation(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
    ByRef Elevation As Double, ByRef HorizontalOffset As Double) As Integer

  ''' <summary>
  ''' Returns continuity, four diaphragm names plus the closure pour diaphragm, the restrainer and
  ''' its elevation, and two mesh-matching flags, all ByRef. The setter below takes the same values
  ''' ByVal in the same order.
  ''' </summary>
  <DispId(9)> Function GetSuperstructureAssignment(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
      ByRef SuperstructureIsContinousAtBent As Boolean, ByRef DiaphragmBeforeBent As String, _
  ByRef InternalDiaphragmBeforeBent As String, ByRef DiaphragmAfterBent As String, _
  ByRef InternalDiaphragmAfterBent As String, ByRef ClosurePourDiaphragm As String, _
  ByRef Restrainer As String, ByRef RestrainerElevation As Double, _
  ByRef MeshSuperstructureToMatchBent As Boolean, _
  ByRef MeshSteelUGirderToMatchBent As Boolean) As Integer

  <DispId(10)> Function SetSuperstructureAssignment(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
      ByVal SuperstructureIsContinousAtBent As Boolean, ByVal DiaphragmBeforeBent As String, _
  ByVal InternalDiaphragmBeforeBent As String, ByVal DiaphragmAfterBent As String, _
  ByVal InternalDiaphragmAfterBent As String, ByVal ClosurePourDiaphragm As String, _
  ByVal Restrainer As String, ByVal RestrainerElevation As Double, _
  ByVal MeshSuperstructureToMatchBent As Boolean, _
  ByVal MeshSteelUGirderToMatchBent As Boolean) As Integer

  ''' <summary>
  ''' Bearing calls add a third key, the Integer BearingLocation. This getter reads only the
  ''' assignment type.
  ''' </summary>
  <DispId(11)> Function GetBearingAssignmentType(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, ByRef BearingAssignmentType As Integer) As Integer

  ''' <summary>
  ''' The full bearing assignment holds the type, the bearing and restrainer property names, the
  ''' elevation at the layout line, the rotation angle, the bearing count, the spacing and the
  ''' offset. SetBearingAssignment mirrors it with ByVal arguments.
  ''' </summary>
  <DispId(12)> Function GetBearingAssignment(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, ByRef BearingAssignmentType As Integer, _
    ByRef BearingProperty As String, ByRef RestrainerProperty As String, ByRef ElevationAtLayoutLine As Double, _
ByRef RotationAngle As Double, ByRef NumberOfBearings As Integer, _
ByRef UniformSpacing As Double, ByRef BearingOffset As Double) As Integer

  <DispId(13)> Function SetBearingAssignment(ByVal [Name] As String, ByVal SpanNameBeforeBent As String, _
  ByVal BearingLocation As Integer, ByVal BearingAssignmentType As Integer, _
    ByVal BearingProperty As String, ByVal RestrainerProperty As String, ByVal ElevationAtLayoutLine As Double, _
ByVal RotationAngle As Double, ByVal NumberOfBearings As Integer, _
ByVal UniformSpacing As Double, ByVal BearingOffset As Double) As Integer

End Interface
