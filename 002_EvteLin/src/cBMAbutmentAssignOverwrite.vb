' Declares the COM interface for per-bearing overwrites at one abutment location. Each overwrite
' is addressed by Name, AbutmentLocation and BearingNumber. Count reports which bearings carry
' overwrites, and AddNew, AddCopy, Delete and ClearAll manage the entries. The remaining Get/Set
' pairs each carry one overwritten value together with an Include Boolean: the Get form returns
' both, and the Set form takes both.
Imports System.Runtime.InteropServices

<Guid("cc209d20-4567-4250-9bd4-a88a7695a5b2")> _
Public Interface cBMAbutmentAssignOverwrite

    ''' <summary>
    ''' Besides the Integer return, this hands back the number of overwrite assignments and an array
    ''' of the overwritten bearing numbers. The array is ByRef so the callee can replace it with an
    ''' array of its own length.
    ''' </summary>
    <DispId(1)> Function Count(ByVal Name As String, ByVal AbutmentLocation As Integer, ByRef NumberOverwriteAssignments As Integer, ByRef OverwrittenBearing() As Integer) As Integer

    <DispId(2)> Function AddNew(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal BearingNumber As Integer) As Integer

    ''' <summary>
    ''' Takes a second bearing number, BearingNumberToCopy, as the source, next to the target
    ''' BearingNumber.
    ''' </summary>
    <DispId(3)> Function AddCopy(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal BearingNumber As Integer, ByVal BearingNumberToCopy As Integer) As Integer

    <DispId(4)> Function Delete(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal BearingNumber As Integer) As Integer

    ''' <summary>
    ''' Takes exactly the same three keys as Delete.
    ''' </summary>
    <DispId(5)> Function ClearAll(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal BearingNumber As Integer) As Integer


  ''' <summary>
  ''' Every pair from here on has one shape: the three keys, then Include, then the value. Both are
  ''' ByRef on the Get side and ByVal on the Set side.
  ''' </summary>
  <DispId(6)> Function GetBearingProperty(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef BearingProperty As String) As Integer

  <DispId(7)> Function SetBearingProperty(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal BearingProperty As String) As Integer

  ''' <summary>
  ''' The Second pair repeats the bearing property layout as a separate String entry for the same
  ''' bearing.
  ''' </summary>
  <DispId(8)> Function GetBearingPropertySecond(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef BearingProperty As String) As Integer

  <DispId(9)> Function SetBearingPropertySecond(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal BearingProperty As String) As Integer

  ''' <summary>
  ''' The restrainer property, like the bearing properties, is passed as a String name.
  ''' </summary>
  <DispId(10)> Function GetRestrainerProperty(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, _
  ByRef RestrainerProperty As String) As Integer

  <DispId(11)> Function SetRestrainerProperty(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, _
  ByVal RestrainerProperty As String) As Integer


  ''' <summary>
  ''' Elevation, rotation angle and offset are Double values, unlike the String property names
  ''' above.
  ''' </summary>
  <DispId(12)> Function GetBearingElevation(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef BearingElevation As Double) As Integer

  <DispId(13)> Function SetBearingElevation(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal BearingElevation As Double) As Integer

  <DispId(14)> Function GetBearingRotationAngle(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef RotationAngle As Double) As Integer

  <DispId(15)> Function SetBearingRotationAngle(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal RotationAngle As Double) As Integer

  <DispId(16)> Function GetBearingOffset(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef BearingOffset As Double) As Integer

  <DispId(17)> Function SetBearingOffset(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal BearingOffset As Double) As Integer

  ''' <summary>
  ''' The bearing count for steel U girders is the only Integer value among these pairs, and it is
  ''' also paired with an Include flag.
  ''' </summary>
  <DispId(18)> Function GetNumberBearingsForSteelUGirder(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef NumberBearings As Integer) As Integer

  <DispId(19)> Function SetNumberBearingsForSteelUGirder(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal NumberBearings As Integer) As Integer

  ''' <summary>
  ''' The foundation spring is given by property name as a String, like the bearing and restrainer
  ''' properties.
  ''' </summary>
  <DispId(20)> Function GetFoundationSpring(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByRef Include As Boolean, ByRef FoundationSpringProperty As String) As Integer

  <DispId(21)> Function SetFoundationSpring(ByVal Name As String, ByVal AbutmentLocation As Integer, _
  ByVal BearingNumber As Integer, ByVal Include As Boolean, ByVal FoundationSpringProperty As String) As Integer

End Interface
