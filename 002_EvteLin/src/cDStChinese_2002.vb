' Declares a COM interface for numbered Double items, with Get and Set per Name (Overwrite) and
' without a Name (Preference).
Imports System.Runtime.InteropServices
<Guid("EDAC6785-E0BF-45EE-B7C7-D8734C65D629")>
Public Interface cDStChinese_2002
    ''' <summary>
    ''' GetOverwrite passes both Value and ProgDet back by reference.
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
