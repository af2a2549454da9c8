' Defines COM-exposed Get and Set routes for numbered Double items: the Overwrite calls address
' one Name, and the Preference calls take none.
Imports System.Runtime.InteropServices
<Guid("0866475B-478B-47D7-A36B-F1B9A58CF934")>
Public Interface cDStAISC360_10
    ''' <summary>
    ''' GetOverwrite returns ProgDet by reference beside the value.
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
