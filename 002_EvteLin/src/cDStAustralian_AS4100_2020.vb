' Declares COM calls that read and write numbered Double items, per Name via Overwrite and unnamed
' via Preference, each returning an Integer.
Imports System.Runtime.InteropServices
<Guid("110E23A6-5678-4536-9877-9045E86FC2E9")>
Public Interface cDStAustralian_AS4100_2020
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' When ItemType is not passed, eItemType.Objects is used.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
