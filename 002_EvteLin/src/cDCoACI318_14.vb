' Exposes per-Name overwrite and name-free preference values, selected by integer Item, through a
' fixed Guid and DispIds 1 to 4. Reads return through ByRef arguments, and every call yields an
' Integer.
Imports System.Runtime.InteropServices
<Guid("c6d9a2b9-a173-4423-8440-6511514ec74a")>
Public Interface cDCoACI318_14

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
