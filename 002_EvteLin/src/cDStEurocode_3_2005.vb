' Declares a COM interface for numbered Double items, read and written per Name by Overwrite and
' without a Name by Preference.
Imports System.Runtime.InteropServices
<Guid("D102DE85-178E-4F72-A6F8-7B0CEADF969A")>
Public Interface cDStEurocode_3_2005
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' When the caller omits ItemType, eItemType.Objects applies.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
