' Declares COM Get/Set calls for numbered Double items, addressed per Name by Overwrite and
' without a Name by Preference.
Imports System.Runtime.InteropServices
<Guid("F57299EE-6E59-40B1-AE69-14C5A54FBA34")>
Public Interface cDStCanadian_S16_14
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Omitting ItemType passes eItemType.Objects.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
