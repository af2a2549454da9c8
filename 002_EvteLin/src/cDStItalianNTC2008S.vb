' Defines COM get and set calls for numbered Double items, scoped per Name through Overwrite and
' unscoped through Preference, each returning an Integer.
Imports System.Runtime.InteropServices
<Guid("95746B70-C42B-4796-BF65-FB3B46F72D46")>
Public Interface cDStItalianNTC2008S
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Value goes in by value here, while the getters return it by reference.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
