' Exposes Item-keyed preference and per-Name overwrite accessors to COM. Here the preferences hold
' DispIds 1 and 2 and the overwrites hold 3 and 4, the reverse of most sibling interfaces, so
' dispatch numbers cannot be shared across them.
Imports System.Runtime.InteropServices
<Guid("1056C08C-ECE8-46FB-A359-D863C37B6C2D")>
Public Interface cDConcShellACI350_20

    <DispId(1)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(2)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer

    <DispId(3)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(4)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

End Interface
