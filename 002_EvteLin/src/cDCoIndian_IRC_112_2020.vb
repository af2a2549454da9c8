' Declares COM get and set pairs for numeric values by integer Item. Overwrites address a Name and
' return ProgDet with the Value; preferences address only the Item. Each member returns an
' Integer.
Imports System.Runtime.InteropServices

<Guid("c40c5976-b19c-4ca0-8c3b-da685ac2bfd1")>
Public Interface cDCoIndian_IRC_112_2020

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
