' Exposes numbered Double items to COM clients through a Get/Set Overwrite pair with a Name and a
' Get/Set Preference pair without one.
Imports System.Runtime.InteropServices
<Guid("995AB25A-B77E-457A-AED3-43F6B8E90A47")>
Public Interface cDStIndian_IS_800_2007
    ''' <summary>
    ''' ProgDet is an extra Boolean output beside Value.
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
