' Exposes through COM the getting and setting of numbered Double items, either for a Name
' (Overwrite) or for none (Preference).
Imports System.Runtime.InteropServices
<Guid("2E3FFFF4-C13F-4CD4-8FE0-1644D2BEC802")>
Public Interface cDStNorsok_N0042013
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' ItemType is optional, with eItemType.Objects as its default.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
