' Gives COM clients Overwrite calls that take a Name and Preference calls that take none, all over
' numbered Double items.
Imports System.Runtime.InteropServices
<Guid("9D5D23C3-A1A6-4D4A-9993-9220982EAAEE")>
Public Interface cDStEN1993_1_1_2005
    ''' <summary>
    ''' DispIds stay fixed so that late-bound callers keep resolving these members.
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
