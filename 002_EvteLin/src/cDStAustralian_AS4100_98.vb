' Gives COM clients get and set access to numbered Double items, scoped to a Name by Overwrite and
' unscoped by Preference.
Imports System.Runtime.InteropServices
<Guid("99D7F636-8B6A-4CAF-A27B-48F16750029F")>
Public Interface cDStAustralian_AS4100_98
    ''' <summary>
    ''' The Boolean ProgDet is returned by reference after the Double Value.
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
