' Gives COM clients four accessors keyed by integer Item. GetOverwrite and SetOverwrite act on a
' named entry, and the read also returns ProgDet; GetPreference and SetPreference act without a
' name.
Imports System.Runtime.InteropServices
<Guid("ef1c3826-f91e-45cd-95d4-e4b99f9226a3")>
Public Interface cDCoACI318_11

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    ''' <summary>
    ''' Omitting ItemType makes the call use eItemType.Objects, a default that is fixed into callers
    ''' when they are compiled.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
