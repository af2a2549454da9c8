' Exposes to COM callers a get and a set of a numeric capacity parameter, keyed by request name
' and item.
Imports System.Runtime.InteropServices

<Guid("37A659FB-3E20-4E65-990A-8DF807B5F536")> _
Public Interface cBDRS_IRC2010_SteelICompRebar

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer


End Interface
