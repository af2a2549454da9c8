' Declares a COM interface for reading and writing numbered Double items, either for one Name
' through the Overwrite pair or without a name through the Preference pair.
Imports System.Runtime.InteropServices
<Guid("AB27DE94-A7D8-4022-8CA9-141B804AF24D")>
Public Interface cDStAISC360_05_IBC2006
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' When ItemType is omitted, eItemType.Objects is passed.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
