' Offers per-name overwrite and name-free preference accessors, keyed by integer Item, to COM
' callers. Here DispId 3 is SetPreference and DispId 4 is SetOverwrite, the reverse of the
' neighbouring interfaces, so late-bound callers cannot assume one shared numbering.
Imports System.Runtime.InteropServices


<Guid("a53fa94e-e0fa-40c7-8a7c-42b026e257f2")>
Public Interface cDAlAA_ASD_2000
    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
    <DispId(4)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer
End Interface
