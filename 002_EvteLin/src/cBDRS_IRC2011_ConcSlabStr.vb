' Lets COM callers read a numeric capacity parameter through the ByRef Value, or set one, by
' request name and item.
Imports System.Runtime.InteropServices

<Guid("CA7D451B-1CDB-4072-B3A4-29B1BDEA64D2")> _
Public Interface cBDRS_IRC2011_ConcSlabStr

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
