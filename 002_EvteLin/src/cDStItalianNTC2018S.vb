' Reads and writes numbered items per Name (Overwrite) or without a Name (Preference). Unlike the
' Double-only interfaces beside it, each item carries both a textValue String and a numericValue
' Double.
Imports System.Runtime.InteropServices
<Guid("792E02E2-8271-480F-B692-2B708F5D86C9")>
Public Interface cDStItalianNTC2018S
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef textValue As String, ByRef numericValue As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef textValue As String, ByRef numericValue As Double) As Integer
    ''' <summary>
    ''' Both values go in together by value, and ItemType defaults to eItemType.Objects.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, textValue As String, numericValue As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, textValue As String, numericValue As Double) As Integer
End Interface
