Imports System.Runtime.InteropServices

''' <summary>
''' Area section properties: names and deck sections.
''' </summary>
<Guid("F4D89DA9-AE01-47DB-95E7-AD69869AE7A3")>
Public Interface cPropArea
    ''' <summary>
    ''' Name is the only input. DeckType, ShellType, material, thickness, color, notes and GUID all
    ''' come back ByRef.
    ''' </summary>
    <DispId(1)> Function GetDeck(Name As String, ByRef DeckType As eDeckType, ByRef ShellType As eShellType, ByRef MatProp As String, ByRef Thickness As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer
    ''' <summary>
    ''' NumberNames and MyName both come back ByRef.
    ''' </summary>
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
End Interface
