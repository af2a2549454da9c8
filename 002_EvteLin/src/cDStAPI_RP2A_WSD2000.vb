' Defines COM access to numbered Double items: per Name through Overwrite, and without a Name
' through Preference, each returning an Integer.
Imports System.Runtime.InteropServices
<Guid("8B6ABEBD-9377-4545-93E2-AE820DD4BE89")>
Public Interface cDStAPI_RP2A_WSD2000
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' ItemType is optional and defaults to eItemType.Objects.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
