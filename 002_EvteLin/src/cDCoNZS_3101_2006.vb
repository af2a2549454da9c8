' Declares four COM accessors for numeric values chosen by an integer Item: one pair tied to a
' Name, whose getter adds ProgDet, and one pair with no name.
Imports System.Runtime.InteropServices
<Guid("e94e5473-4348-4193-a764-94c93f615176")>
Public Interface cDCoNZS_3101_2006


    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
