' Declares the COM contract for file handling: creating blank or template models, opening, saving,
' locating, importing and exporting. As in the other interfaces, DispIds are not in declaration
' order, so late-bound callers depend on the numbers and early-bound callers depend on the order.
Imports System.Runtime.InteropServices

<Guid("6F4AAD68-9CA3-44C7-80F9-691B1B67814A")> _
Public Interface cFile
    <DispId(3)> Function NewBlank() As Integer
    <DispId(1)> Function OpenFile(ByVal FileName As String) As Integer
    ''' <summary>
    ''' FileName is optional, so Save can be called with no argument and then receives the declared
    ''' default.
    ''' </summary>
    <DispId(2)> Function Save(Optional ByVal FileName As String = "") As Integer
    ''' <summary>
    ''' GetFilePath takes DispId 11, the highest number before the import and export members; the
    ''' path comes back through the ByRef string.
    ''' </summary>
    <DispId(11)> Function GetFilePath(ByRef FilePath As String) As Integer
    ''' <summary>
    ''' Template builders take the enum-typed TempType first; when Restraint and the property names
    ''' are omitted, callers get True and "Default".
    ''' </summary>
    <DispId(4)> Function New2DFrame(ByVal TempType As e2DFrameType, ByVal NumberStorys As Integer, ByVal StoryHeight As Double, ByVal NumberBays As Integer, ByVal BayWidth As Double, Optional ByVal Restraint As Boolean = True, Optional ByVal Beam As String = "Default", Optional ByVal Column As String = "Default", Optional ByVal Brace As String = "Default") As Integer
    ''' <summary>
    ''' Beyond New2DFrame's arguments, this adds a second bay direction, an Area property, and X and
    ''' Y division counts that default to 4.
    ''' </summary>
    <DispId(7)> Function New3DFrame(ByVal TempType As e3DFrameType, ByVal NumberStorys As Integer, ByVal StoryHeight As Double, ByVal NumberBaysX As Integer, ByVal BayWidthX As Double, ByVal NumberBaysY As Integer, ByVal BayWidthY As Double, Optional ByVal Restraint As Boolean = True, Optional ByVal Beam As String = "Default", Optional ByVal Column As String = "Default", Optional ByVal Area As String = "Default", Optional ByVal NumberXDivisions As Integer = 4, Optional ByVal NumberYDivisions As Integer = 4) As Integer
    <DispId(8)> Function NewBeam(ByVal NumberSpans As Integer, ByVal SpanLength As Double, Optional ByVal Restraint As Boolean = True, Optional ByVal Beam As String = "Default") As Integer
    <DispId(9)> Function NewSolidBlock(ByVal XWidth As Double, ByVal YWidth As Double, ByVal Height As Double, Optional ByVal Restraint As Boolean = True, Optional ByVal Solid As String = "Default", Optional ByVal NumberXDivisions As Integer = 5, Optional ByVal NumberYDivisions As Integer = 8, Optional ByVal NumberZDivisions As Integer = 10) As Integer
    <DispId(10)> Function NewWall(ByVal NumberXDivisions As Integer, ByVal DivisionWidthX As Double, ByVal NumberZDivisions As Integer, ByVal DivisionWidthZ As Double, Optional ByVal Restraint As Boolean = True, Optional ByVal Area As String = "Default") As Integer
    <DispId(5)> Function NewSteelDeck(ByVal NumberStorys As Integer, ByVal TypicalStoryHeight As Double, ByVal BottomStoryHeight As Double, ByVal NumberLinesX As Integer, ByVal NumberLinesY As Integer, ByVal SpacingX As Double, ByVal SpacingY As Double) As Integer
    <DispId(6)> Function NewGridOnly(ByVal NumberStorys As Integer, ByVal TypicalStoryHeight As Double, ByVal BottomStoryHeight As Double, ByVal NumberLinesX As Integer, ByVal NumberLinesY As Integer, ByVal SpacingX As Double, ByVal SpacingY As Double) As Integer
    ''' <summary>
    ''' The brackets let the keyword Type serve as a parameter name.
    ''' </summary>
    <DispId(12)> Function ImportFile(ByVal FileName As String, ByVal FileType As eFileTypeIO, ByVal [Type] As Integer) As Integer
    <DispId(13)> Function ExportFile(ByVal FileName As String, ByVal FileType As eFileTypeIO) As Integer
End Interface
