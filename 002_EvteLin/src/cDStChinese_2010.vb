' Exposes to COM the getting and setting of numbered Double items, keyed by Name for Overwrite and
' unkeyed for Preference.
Imports System.Runtime.InteropServices
<Guid("80F45698-0526-4C55-8480-8CFF5CE5B105")>
Public Interface cDStChinese_2010
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' ItemType falls back to eItemType.Objects when it is left out.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
