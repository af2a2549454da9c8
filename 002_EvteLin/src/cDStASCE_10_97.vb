' Exposes numbered Double items to COM callers through an Overwrite pair that takes a Name and a
' Preference pair that takes none.
Imports System.Runtime.InteropServices
<Guid("A9A6663A-0799-447D-89C5-386F24119D34")>
Public Interface cDStASCE_10_97
    ''' <summary>
    ''' DispIds 1 to 4 are the stable late-bound identifiers of these calls.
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
