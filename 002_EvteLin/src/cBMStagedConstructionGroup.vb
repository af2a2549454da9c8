Imports System.Runtime.InteropServices

<Guid("3a61c0cd-1783-426b-93c1-96ada1f799d2")> _
Public Interface cBMStagedConstructionGroup

    ' This functions return the number of Bridge Object Group names already defined.
    <DispId(1)> Function Count(ByVal Name As String) As Integer

    ' This functions returns the list of Bridge Object Group names.
    ' GroupType choices are:
    '   1 = Top slab type
    '   2 = Prismatic type
    '   3 = Mixed type
    <DispId(2)> Function GetNameList(ByVal Name As String, ByRef NumberGroupNames As Integer, ByRef GroupName() As String, ByRef GroupType() As Integer, ByRef ProgramGenerated() As Boolean) As Integer

    ' This functions deletes a defined group name.
    <DispId(3)> Function Delete(ByVal Name As String, ByVal GroupName As String) As Integer

    ' Changes the name of the defined group.
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal GroupName As String, ByVal NewGroupName As String) As Integer

    ' This functions add a copy of the defined group from the exist one.
    <DispId(5)> Function AddCopy(ByVal Name As String, ByRef GroupName As String, ByVal GroupToCopy As String) As Integer

    ' This functions get the girder segment assignments for the Bridge Object Group of defined top slab pour group objects.
    <DispId(6)> Function GetAssignsTopSlab(ByVal Name As String, ByVal GroupName As String, ByRef NumberRanges As Integer, ByRef Position() As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double, ByRef ProgramGenerated As Boolean) As Integer

    ' Sets the range of girder segment for the specific bridge object group for the defined top slab pour group objects. 
    ' Position choices are:
    '   0 = Haunch
    '   1 = Deck
    ' Increase the array sizes (NumberRanges) to add one or more range segments of girder for the specific bridge object group.
    ' StartSpan and EndSpan is an array that defines the name of the bridge span objects to whichthe starting and ending range of girder segment are assigned.
    <DispId(7)> Function SetAssignsTopSlab(ByVal Name As String, ByVal GroupName As String, ByVal NumberRanges As Integer, ByRef Position() As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double) As Integer

    ' This functions added the range of girder segment for the specific bridge object group for the defined top slab pour group object.
    ' Position choices are:
    '   0 = Haunch
    '   1 = Deck
    ' StartSpan and EndSpan is an array that defines the name of the bridge span objects to whichthe starting and ending range of girder segment are assigned.
    <DispId(8)> Function AddNewTopSlab(ByVal Name As String, ByVal GroupName As String, ByVal NumberRanges As Integer, ByRef Position() As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double) As Integer

    ' This functions adds the range of girder segment for the specific bridge object Group for the defined section cut pour group objects.
    ' StartSpan and EndSpan is an array that defines the name of the bridge span objects to whichthe starting and ending range of girder segment are assigned.
    <DispId(9)> Function AddNewSection(ByVal Name As String, ByVal GroupName As String, ByVal NumberRanges As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double) As Integer

    ' This functions get the girder segment assignments for the Bridge Object Group of defined girder pour group objects.
    <DispId(10)> Function GetAssignsSection(ByVal Name As String, ByVal GroupName As String, ByRef NumberRanges As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double, ByRef ProgramGenerated As Boolean) As Integer

    ' Sets the range of girder segment for the specific bridge object group for the defined section cut pour group objects. 
    ' Increase the array sizes (NumberRanges) to add one or more range segments of girder for the specific bridge object group.
    ' StartSpan and EndSpan is an array that defines the name of the bridge span objects to which the starting and ending range of girder segment are assigned.
    <DispId(11)> Function SetAssignsSection(ByVal Name As String, ByVal GroupName As String, ByVal NumberRanges As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double) As Integer

    ' This function added a girder segments to the Mixed Type of Construction Stage.
    ' StartSpan and EndSpan is an array that defines the name of the bridge span objects to whichthe starting and ending range of girder segment are assigned.
    ' TopSlab represents a pour stage to define the construction of the concrete top slab for a given top slab group.
    ' Girder represents a pour stageto define the created girders in a section (including cast-in-place girders)with no casting operations specified and for only the travelerconstruction.
    ' BottomSlab represents a pour stage to define the construction of the concrete bottom slab for a given group.
    ' Diaphragms represents a pour stage to define the construction of the concrete diaphragms for a given group.
    ' PierHinges represents a pour stage to define the construction of hinges for a given group.
    ' AbutmentBearings represents a pour stage to define the construction of the abutment bearings for a given group.
    ' BentColumns represents a pour stage to define the construction of the bent columns for a given group.
    ' BentCapBeams represents a pour stage to define the construction of the bent cap beams for a given group.
    ' BentBearings represents a pour stage to define the construction of the bent bearings for a given group.
    ' Tendons represents a pour stage to define the construction of the tendons for a given group.
    ' FoundationFootingAndPileCap: represents a pour stage to define the construction of the foundation footing and pile cap for a given group.
    ' FoundationPiles: represents a pour stage to define the construction of the foundation piles for a given group.
    ' ClosurePour represents a pour stage to define the construction of the concrete closure pour for a given girder group.
    ' ClosurePourGuide represents a pour stage to define the construction of the concrete closure pour guide for a giver girder group.
    <DispId(12)> Function AddNewMixed(ByVal Name As String, ByVal GroupName As String, ByVal NumberRanges As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double, ByVal TopSlab As Boolean, ByVal Girders As Boolean, ByVal BottomSlab As Boolean, ByVal Diaphragms As Boolean, ByVal Hinges As Boolean, ByVal AbutmentBearings As Boolean, ByVal BentColumns As Boolean, ByVal BentCapBeams As Boolean, ByVal BentBearings As Boolean, ByVal Tendons As Boolean, ByVal FoundationFootingAndPileCap As Boolean, ByVal FoundationPiles As Boolean, ByVal ClosurePour As Boolean, ByVal ClosurePourGuide As Boolean) As Integer

    ' This functions get the girder segments assignments for the Bridge Object Group of defined mixed group objects.
    ' StartSpan and EndSpan  is an array that defines the name of the bridge span objects to which the starting and ending range of girder segment are assigned.
    ' TopSlab represents a pour stage to define the construction of the concrete top slab for a given top slab group.
    ' Girder represents a pour stageto define the created girders in a section (including cast-in-place girders)with no casting operations specified and for only the travelerconstruction.
    ' BottomSlab represents a pour stage to define the construction of the concrete bottom slab for a given group.
    ' Diaphragms represents a pour stage to define the construction of the concrete diaphragms for a given group.
    ' PierHinges represents a pour stage to define the construction of hinges for a given group.
    ' AbutmentBearings represents a pour stage to define the construction of the abutment bearings for a given group.
    ' BentColumns represents a pour stage to define the construction of the bent columns for a given group.
    ' BentCapBeams represents a pour stage to define the construction of the bent cap beams for a given group.
    ' BentBearings represents a pour stage to define the construction of the bent bearings for a given group.
    ' Tendons represents a pour stage to define the construction of the tendons for a given group.
    ' FoundationFootingAndPileCap: represents a pour stage to define the construction of the foundation footing and pile cap for a given group.
    ' FoundationPiles: represents a pour stage to define the construction of the foundation piles for a given group.
    ' ClosurePour represents a pour stage to define the construction of the concrete closure pour for a given girder group.
    ' ClosurePourGuide represents a pour stage to define the construction of the concrete closure pour guide for a giver girder group.
    <DispId(13)> Function GetAssignsMixed(ByVal Name As String, ByVal GroupName As String, ByRef NumberRanges As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double, ByRef ProgramGenerated As Boolean, ByRef TopSlab As Boolean, ByRef Girders As Boolean, ByRef BottomSlab As Boolean, ByRef Diaphragms As Boolean, ByRef Hinges As Boolean, ByRef AbutmentBearings As Boolean, ByRef BentColumns As Boolean, ByRef BentCapBeams As Boolean, ByRef BentBearings As Boolean, ByRef Tendons As Boolean, ByRef FoundationFootingAndPileCap As Boolean, ByRef FoundationPiles As Boolean, ByRef ClosurePour As Boolean, ByRef ClosurePourGuide As Boolean) As Integer

    ' This functions added girder segments to the Mixed Type of Construction Stage.
    ' StartSpan and EndSpan is an array that defines the name of the bridge span objects to which the starting and ending range of girder segment are assigned.
    ' TopSlab represents a pour stage to define the construction of the concrete top slab for a given top slab group.
    ' Girder represents a pour stageto define the created girders in a section (including cast-in-place girders)with no casting operations specified and for only the travelerconstruction.
    ' BottomSlab represents a pour stage to define the construction of the concrete bottom slab for a given group.
    ' Diaphragms represents a pour stage to define the construction of the concrete diaphragms for a given group.
    ' PierHinges represents a pour stage to define the construction of hinges for a given group.
    ' AbutmentBearings represents a pour stage to define the construction of the abutment bearings for a given group.
    ' BentColumns represents a pour stage to define the construction of the bent columns for a given group.
    ' BentCapBeams represents a pour stage to define the construction of the bent cap beams for a given group.
    ' BentBearings represents a pour stage to define the construction of the bent bearings for a given group.
    ' Tendons represents a pour stage to define the construction of the tendons for a given group.
    ' FoundationFootingAndPileCap: represents a pour stage to define the construction of the foundation footing and pile cap for a given group.
    ' FoundationPiles: represents a pour stage to define the construction of the foundation piles for a given group.
    ' ClosurePour represents a pour stage to define the construction of the concrete closure pour for a given girder group.
    ' ClosurePourGuide represents a pour stage to define the construction of the concrete closure pour guide for a giver girder group.
    <DispId(14)> Function SetAssignsMixed(ByVal Name As String, ByVal GroupName As String, ByVal NumberRanges As Integer, ByRef StartSpan() As String, ByRef StartDistance() As Double, ByRef EndSpan() As String, ByRef EndDistance() As Double, ByVal TopSlab As Boolean, ByVal Girders As Boolean, ByVal BottomSlab As Boolean, ByVal Diaphragms As Boolean, ByVal Hinges As Boolean, ByVal AbutmentBearings As Boolean, ByVal BentColumns As Boolean, ByVal BentCapBeams As Boolean, ByVal BentBearings As Boolean, ByVal Tendons As Boolean, ByVal FoundationFootingAndPileCap As Boolean, ByVal FoundationPiles As Boolean, ByVal ClosurePour As Boolean, ByVal ClosurePourGuide As Boolean) As Integer

End Interface
