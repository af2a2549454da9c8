' Declares a COM interface whose Overwrite calls take a Name and whose Preference calls take none,
' for numbered Double items.
Imports System.Runtime.InteropServices
<Guid("E6554720-71E8-4BCB-851E-3130F0417FAA")>
Public Interface cDStSP16_13330_2011
    ''' <summary>
    ''' GetOverwrite returns ProgDet by reference after Value.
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
