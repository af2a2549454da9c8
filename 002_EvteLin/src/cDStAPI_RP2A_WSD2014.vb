' Declares a COM interface for getting and setting numbered Double items, either for a Name
' (Overwrite) or globally unnamed (Preference).
Imports System.Runtime.InteropServices
''' <summary>
''' Changing this Guid gives the interface a new COM identity.
''' </summary>
<Guid("85DF4666-0B72-437F-9BAD-1921F50D48F3")>
Public Interface cDStAPI_RP2A_WSD2014
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
