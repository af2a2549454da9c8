' Declares the COM Get/Set Overwrite pair (with a Name) and the Get/Set Preference pair (without
' one) for numbered Double items.
Imports System.Runtime.InteropServices
<Guid("6D87F799-4D0D-4489-8CCE-153513F3F0F5")>
Public Interface cDStAPI_RP2A_LRFD97
    ''' <summary>
    ''' ProgDet comes back by reference together with Value.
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
