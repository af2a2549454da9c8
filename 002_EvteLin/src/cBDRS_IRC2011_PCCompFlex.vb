' Exposes to COM callers a get and a set of a numeric capacity parameter, keyed by request name
' and item.
Imports System.Runtime.InteropServices

<Guid("1532E2CA-0BD2-4733-80DE-5A8CDAC01210")> _
Public Interface cBDRS_IRC2011_PCCompFlex

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
