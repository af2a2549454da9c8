Imports System.Runtime.InteropServices

<Guid("2535DDD6-CC56-4B5B-BF68-921994E413A4")>
Public Interface cDesignStrip
    ''' <summary>
    ''' Name selects the strip to rename to NewName.
    ''' </summary>
    <DispId(1)> Function ChangeName(Name As String, NewName As String) As Integer
    <DispId(2)> Function Delete(Name As String) As Integer
    ''' <summary>
    ''' Point, the coordinates, the four widths and AutoWiden all come back as ByRef arrays for the
    ''' named strip.
    ''' </summary>
    <DispId(3)> Function GetDesignStrip(Name As String, ByRef Point() As String, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef GlobalZ() As Double, ByRef WBLeft() As Double, ByRef WBRight() As Double, ByRef WALeft() As Double, ByRef WARight() As Double, ByRef AutoWiden() As Boolean) As Integer
    <DispId(4)> Function GetGUID(Name As String, ByRef GUID As String) As Integer
    ''' <summary>
    ''' The count returns through NumberNames and the names through MyName.
    ''' </summary>
    <DispId(5)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
    ''' <summary>
    ''' Takes the same arguments as GetDesignStrip plus an Integer DesignType after Name. It sits at
    ''' DispId 6, so DispId 3 keeps the older signature.
    ''' </summary>
    <DispId(6)> Function GetDesignStrip_1(Name As String, ByRef DesignType As Integer, ByRef Point() As String, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef GlobalZ() As Double, ByRef WBLeft() As Double, ByRef WBRight() As Double, ByRef WALeft() As Double, ByRef WARight() As Double, ByRef AutoWiden() As Boolean) As Integer
    ''' <summary>
    ''' GUID is optional, so a caller may pass only the Name.
    ''' </summary>
    <DispId(7)> Function SetGUID(Name As String, Optional GUID As String = "") As Integer
End Interface
