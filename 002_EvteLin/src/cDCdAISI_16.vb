' Exposes per-Name overwrite values and name-free preference values, both selected by an integer
' Item, to COM clients. Reads fill ByRef arguments; writes take ByVal values and an optional
' ItemType.
Imports System.Runtime.InteropServices

<Guid("E2058FEA-9500-4962-AC22-F76DCF719BC9")>
Public Interface cDCdAISI_16
    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
