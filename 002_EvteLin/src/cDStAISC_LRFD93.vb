' Declares a COM interface that reads and writes numbered Double items, per Name via Overwrite and
' without a Name via Preference.
Imports System.Runtime.InteropServices
<Guid("B6EF3EB2-8D9E-4C31-8A09-E9BBFA61D47A")>
Public Interface cDStAISC_LRFD93
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Callers that omit ItemType get eItemType.Objects.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
