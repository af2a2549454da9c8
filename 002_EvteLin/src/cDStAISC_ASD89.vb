' Gives COM callers paired access to numbered Double items: Overwrite calls per Name, and
' Preference calls with no Name.
Imports System.Runtime.InteropServices
<Guid("2EA8FC58-BD9E-4673-9925-05E3AD43408D")>
Public Interface cDStAISC_ASD89
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' The setters take Value by value, while the matching getters return it by reference.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
