' Declares a COM-visible contract for managing named coordinate systems. It covers renaming,
' counting, deleting and listing them, reading and writing an origin with three rotations, and
' reading a transformation matrix, grid-line data or the system type. Every member returns an
' Integer and hands its results back through ByRef parameters, so callers pass in variables and
' arrays to be filled. The Guid and DispId attributes fix the identity and the member numbers that
' COM clients bind to.
Imports System.Runtime.InteropServices


''' <summary>
''' Changing this Guid gives the interface a new COM identity, and clients built against the old one
''' no longer bind.
''' </summary>
<Guid("21f7136c-8a6d-4828-95e7-a76ed3d6bfcf")>
Public Interface cCoordSys
    <DispId(1)>
    Function ChangeName(ByVal Name As String, ByVal NewName As String) As Integer
    <DispId(2)>
    Function Count() As Integer
    <DispId(3)>
    Function Delete(ByVal Name As String) As Integer
    <DispId(4)>
    Function GetCoordSys(ByVal Name As String, ByRef X As Double, ByRef Y As Double, ByRef Z As Double, ByRef RZ As Double, ByRef RY As Double, ByRef RX As Double) As Integer
    <DispId(5)>
    Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
    <DispId(6)>
    Function GetTransformationMatrix(ByVal Name As String, ByRef Value() As Double) As Integer
    ''' <summary>
    ''' Takes the same origin and rotation values that GetCoordSys returns, in the same order (RZ,
    ''' RY, RX), so values read by one can be passed straight to the other.
    ''' </summary>
    <DispId(7)>
    Function SetCoordSys(ByVal Name As String, ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal RZ As Double, ByVal RY As Double, ByVal RX As Double) As Integer
    ''' <summary>
    ''' For each axis it returns one count and one array each of IDs, coordinates, line types,
    ''' visibility flags, bubble locations and colors.
    ''' </summary>
    <DispId(8)>
    Function GetCoordSys_2(ByVal name As String, ByRef x As Double, ByRef y As Double, ByRef z As Double, ByRef rz As Double, ByRef RY As Double, ByRef RX As Double, ByRef NumXLines As Integer, ByRef NumYLines As Integer, ByRef NumZLines As Integer, ByRef GridLineIDX() As String, ByRef GridLineIDY() As String, ByRef GridLineIDZ() As String, ByRef CoordinateX() As Double, ByRef CoordinateY() As Double, ByRef CoordinateZ() As Double, ByRef LineTypeX() As String, ByRef LineTypeY() As String, ByRef LineTypeZ() As String, ByRef VisibleX() As Boolean, ByRef VisibleY() As Boolean, ByRef VisibleZ() As Boolean, ByRef BubbleLocX() As String, ByRef BubbleLocY() As String, ByRef BubbleLocZ() As String, ByRef ColorX() As Integer, ByRef ColorY() As Integer, ByRef ColorZ() As Integer) As Integer
    <DispId(9)>
    Function GetCoordSysCylindrical(ByVal name As String, ByRef x As Double, ByRef y As Double, ByRef z As Double, ByRef rz As Double, ByRef RY As Double, ByRef RX As Double, ByRef NumRLines As Integer, ByRef NumTLines As Integer, ByRef NumZLines As Integer, ByRef GridLineIDR() As String, ByRef GridLineIDT() As String, ByRef GridLineIDZ() As String, ByRef CoordinateR() As Double, ByRef CoordinateT() As Double, ByRef CoordinateZ() As Double, ByRef LineTypeR() As String, ByRef LineTypeT() As String, ByRef LineTypeZ() As String, ByRef VisibleR() As Boolean, ByRef VisibleT() As Boolean, ByRef VisibleZ() As Boolean, ByRef BubbleLocR() As String, ByRef BubbleLocT() As String, ByRef BubbleLocZ() As String, ByRef ColorR() As Integer, ByRef ColorT() As Integer, ByRef ColorZ() As Integer) As Integer
    <DispId(10)>
    Function GetCoordSysType(ByVal Name As String, ByRef GridSysType As String) As Integer
End Interface
