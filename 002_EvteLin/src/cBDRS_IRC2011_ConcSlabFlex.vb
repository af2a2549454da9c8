' Exposes to COM callers a get and a set of a numeric capacity parameter, keyed by request name
' and item.
Imports System.Runtime.InteropServices

<Guid("239BF247-A93C-4C5E-9D4E-DCE164BDA89E")> _
Public Interface cBDRS_IRC2011_ConcSlabFlex

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
