' Declares COM get and set calls for numbered Double items, either scoped to a Name (Overwrite) or
' unscoped (Preference), each returning an Integer.
Imports System.Runtime.InteropServices
<Guid("1E917EB7-479D-4CB4-ABA9-377B713813FC")>
Public Interface cDStAISC360_22
    ''' <summary>
    ''' DispIds fix the late-bound identifiers, so renumbering breaks cached dispatch calls.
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
