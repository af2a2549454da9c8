' Declares COM calls that read and write numbered Double items, either per Name (Overwrite) or
' unnamed (Preference), each returning an Integer.
Imports System.Runtime.InteropServices
''' <summary>
''' This Guid is the COM identity; changing it orphans existing clients.
''' </summary>
<Guid("9AF5A9E1-78AE-451C-ADD0-FB6217539A4B")>
Public Interface cDStChinese_2018
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
