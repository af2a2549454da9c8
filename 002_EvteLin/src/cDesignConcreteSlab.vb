Imports System.Runtime.InteropServices

<Guid("1F184BF4-1262-4ACB-9A02-A5C882502B62")>
Public Interface cDesignConcreteSlab
    ''' <summary>
    ''' Both are read-only properties, so design strips are reached through this object.
    ''' </summary>
    <DispId(1)> ReadOnly Property ACI318_14 As cDConcSlabACI318_14
    <DispId(2)> ReadOnly Property DesignStrip As cDesignStrip
    ''' <summary>
    ''' Every argument is a ByRef array and none is an input, so the call takes no filter. Results
    ''' come back through the arrays while the Integer return stays separate.
    ''' </summary>
    <DispId(3)> Function GetFlexureAndShear(ByRef StoryName() As String, ByRef DesignStripName() As String, ByRef Station() As Double, ByRef ConcWidth() As Double, ByRef FTopCombo() As String, ByRef FTopMoment() As Double, ByRef FTopArea() As Double, ByRef FTopAMin() As Double, ByRef FBotCombo() As String, ByRef FBotMoment() As Double, ByRef FBotArea() As Double, ByRef FBotAMin() As Double, ByRef AxialForce() As Double, ByRef VCombo() As String, ByRef VForce() As Double, ByRef VArea() As Double, ByRef Status() As String, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef Layer() As String) As Integer
    ''' <summary>
    ''' Unlike GetFlexureAndShear, it adds SpanID and Location but drops Station, ConcWidth, the
    ''' AMin arrays, AxialForce and the global coordinates.
    ''' </summary>
    <DispId(4)> Function GetSummaryResultsFlexureAndShear(ByRef StoryName() As String, ByRef DesignStripName() As String, ByRef SpanID() As String, ByRef Location() As String, ByRef FTopCombo() As String, ByRef FTopMoment() As Double, ByRef FTopArea() As Double, ByRef FBotCombo() As String, ByRef FBotMoment() As Double, ByRef FBotArea() As Double, ByRef VCombo() As String, ByRef VForce() As Double, ByRef VArea() As Double, ByRef Status() As String, ByRef Layer() As String) As Integer
    ''' <summary>
    ''' Shares the SpanID argument name with the summary call. Each span comes with two global XY
    ''' points and start and end distances.
    ''' </summary>
    <DispId(5)> Function GetSummaryResultsSpanDefinition(ByRef StoryName() As String, ByRef DesignStripName() As String, ByRef SpanID() As String, ByRef SpanLength() As Double, ByRef StartDist() As Double, ByRef EndDist() As Double, ByRef GlobalX1() As Double, ByRef GlobalY1() As Double, ByRef GlobalX2() As Double, ByRef GlobalY2() As Double) As Integer
    ''' <summary>
    ''' Takes no arguments and is named apart from cDesignConcreteShell's StartDesign.
    ''' </summary>
    <DispId(6)> Function StartSlabDesign() As Integer
End Interface
