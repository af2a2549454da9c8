Imports System.Runtime.InteropServices

''' <summary>
''' Frame objects of the model: group assignments, load assignments and the design procedure.
''' </summary>
<Guid("F7B3802E-C466-49C5-985C-593538122A7B")>
Public Interface cFrameObj
    ''' <summary>
    ''' NumberGroups and Groups are ByRef, so the implementer writes back both the count and the
    ''' array. The DispId numbers are what late-bound COM callers dispatch by, so renumbering one
    ''' sends those callers to a different member.
    ''' </summary>
    <DispId(1)> Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer
    ''' <summary>
    ''' Every output is a ByRef array that the implementer may replace with its own. ItemType is
    ''' optional and falls back to eItemType.Objects when a caller leaves it out.
    ''' </summary>
    <DispId(2)> Function GetLoadDistributed(Name As String, ByRef NumberItems As Integer, ByRef FrameName() As String, ByRef LoadPat() As String, ByRef MyType() As Integer, ByRef CSys() As String, ByRef Dir() As Integer, ByRef RelDist1() As Double, ByRef RelDist2() As Double, ByRef Dist1() As Double, ByRef Dist2() As Double, ByRef Val1() As Double, ByRef Val2() As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(3)> Function GetLoadPoint(Name As String, ByRef NumberItems As Integer, ByRef FrameName() As String, ByRef LoadPat() As String, ByRef MyType() As Integer, ByRef CSys() As String, ByRef Dir() As Integer, ByRef RelDist() As Double, ByRef Dist() As Double, ByRef Val() As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)> Function GetLoadTemperature(Name As String, ByRef NumberItems As Integer, ByRef FrameName() As String, ByRef LoadPat() As String, ByRef MyType() As Integer, ByRef Val() As Double, ByRef PatternName() As String, Optional ItemType As eItemType = eItemType.Objects) As Integer
    ''' <summary>
    ''' Unlike the getters, MyType goes in by value and nothing comes back but the Integer result.
    ''' </summary>
    <DispId(5)> Function SetDesignProcedure(Name As String, MyType As Integer, Optional ItemType As eItemType = eItemType.Objects) As Integer
End Interface
