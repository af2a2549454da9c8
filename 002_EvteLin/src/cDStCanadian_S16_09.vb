' Exposes numbered Double items through COM, with per-Name Overwrite calls and unnamed Preference
' calls that each return an Integer.
Imports System.Runtime.InteropServices
''' <summary>
''' Altering this Guid breaks clients bound to the interface.
''' </summary>
<Guid("2C4A6180-9651-4F41-B6DE-6BD499BCDA29")>
Public Interface cDStCanadian_S16_09
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
