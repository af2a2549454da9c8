' Provides COM get and set pairs for numeric values by integer Item, per Name or unscoped. The
' members are declared in the order 1, 3, 2, 4, so declaration order cannot be read as DispId
' order.
Imports System.Runtime.InteropServices
<Guid("05fcdeb3-cb17-4029-b784-ae6728b69dcd")>
Public Interface cDCoAASHTO_12

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
