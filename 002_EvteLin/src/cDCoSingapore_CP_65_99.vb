' Exposes get and set pairs for numeric values by integer Item to COM clients. The overwrite pair
' also takes a Name and reports ProgDet on read; the preference pair takes only the Item.
Imports System.Runtime.InteropServices
<Guid("FBE7F25D-340A-4F52-8015-A70F7340B2F8")>
Public Interface cDCoSingapore_CP_65_99

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
