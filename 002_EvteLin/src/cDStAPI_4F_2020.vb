' Exposes through COM the reading and writing of numbered Double items, keyed by Name for
' Overwrite and unkeyed for Preference.
Imports System.Runtime.InteropServices
<Guid("E388A942-E541-4BC2-BB82-3CAFD8FAAF08")>
Public Interface cDStAPI_4F_2020
    ''' <summary>
    ''' Early-bound slots follow the declaration order, so new members belong at the end.
    ''' </summary>
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
