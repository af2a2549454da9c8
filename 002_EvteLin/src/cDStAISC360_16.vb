' Exposes numbered Double items to COM clients, per Name through the Overwrite pair and unnamed
' through the Preference pair.
Imports System.Runtime.InteropServices
''' <summary>
''' The Guid fixes this interface's COM identity, so altering it detaches registered clients.
''' </summary>
<Guid("D4AA3043-D1E6-4864-804E-97D5C1865218")>
Public Interface cDStAISC360_16
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
