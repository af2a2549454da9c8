' Declares the COM interface for assigning data at an abutment location of a named item. It covers
' superstructure connection, substructure placement and bearings, each through a Get/Set pair with
' matching parameter order. Exceptions for single bearings go through the Overwrite property, not
' through this interface.
Imports System.Runtime.InteropServices

<Guid("76a36474-6ad6-4963-9aa3-2d4d1647d1f5")> _
Public Interface cBMAbutmentAssign

    ''' <summary>
    ''' Returns the interface that holds per-bearing overwrites, addressed by the same Name and
    ''' AbutmentLocation keys used below.
    ''' </summary>
    <DispId(1)> ReadOnly Property Overwrite() As cBMAbutmentAssignOverwrite

    ''' <summary>
    ''' Every member here is keyed by Name plus the integer AbutmentLocation. The Get form fills all
    ''' of its ByRef arguments, and Set takes the same values ByVal in the same order.
    ''' </summary>
    <DispId(2)> Function GetSuperstructureAssignment(ByVal Name As String, ByVal AbutmentLocation As Integer, ByRef SupportName As String, _
    ByRef AbutmentDirection As String, ByRef DiaphragmProperty As String, ByRef InteriorDiaphragm As String, _
                                  ByRef ClosurePourDiaphragm As String, ByRef DiaphragmOffsetLocation As Integer) As Integer

    <DispId(3)> Function SetSuperstructureAssignment(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal SupportName As String, _
    ByVal AbutmentDirection As String, ByVal DiaphragmProperty As String, ByVal InteriorDiaphragm As String, _
                                  ByVal ClosurePourDiaphragm As String, ByVal DiaphragmOffsetLocation As Integer) As Integer

    <DispId(4)> Function GetSubstructureAssignment(ByVal Name As String, ByVal AbutmentLocation As Integer, ByRef SubstructureType As Integer, _
    ByRef AbutmentOrBentProperty As String, ByRef Elevation As Double, ByRef HorizontalOffset As Double) As Integer

    <DispId(5)> Function SetSubstructureAssignment(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal SubstructureType As Integer, _
    ByVal AbutmentOrBentProperty As String, ByVal Elevation As Double, ByVal HorizontalOffset As Double) As Integer

    ''' <summary>
    ''' The bearing assignment combines property names for the bearing and restrainer with the
    ''' elevation at the layout line, the rotation angle, the number of bearings, the uniform
    ''' spacing and the offset.
    ''' </summary>
    <DispId(6)> Function GetBearingAssignment(ByVal Name As String, ByVal AbutmentLocation As Integer, ByRef BearingAssignmentType As Integer, _
     ByRef BearingProperty As String, ByRef RestrainerProperty As String, ByRef ElevationAtLayoutLine As Double, _
    ByRef RotationAngle As Double, ByRef NumberOfBearings As Integer, ByRef UniformSpacing As Double, ByRef BearingOffset As Double) As Integer

    <DispId(7)> Function SetBearingAssignment(ByVal Name As String, ByVal AbutmentLocation As Integer, ByVal BearingAssignmentType As Integer, _
      ByVal BearingProperty As String, ByVal RestrainerProperty As String, ByVal ElevationAtLayoutLine As Double, _
     ByVal RotationAngle As Double, ByVal NumberOfBearings As Integer, ByVal UniformSpacing As Double, ByVal BearingOffset As Double) As Integer

    ''' <summary>
    ''' Reads only the bearing assignment type, so a caller can check it without fetching the full
    ''' bearing assignment.
    ''' </summary>
    <DispId(8)> Function GetBearingAssignmentType(ByVal Name As String, ByVal AbutmentLocation As Integer, ByRef BearingAssignmentType As Integer) As Integer

End Interface
