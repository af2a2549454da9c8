' Reads a numeric capacity parameter into the ByRef Value, or sets one, for COM callers, keyed by
' request name and item.
Imports System.Runtime.InteropServices

<Guid("36BAAC1D-7188-4351-AD5F-D26FC35C467C")> _
Public Interface cBDRS_EUROCODE_SteelUCompServiceRebar

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
