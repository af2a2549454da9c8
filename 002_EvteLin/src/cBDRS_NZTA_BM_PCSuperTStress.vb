' Offers COM callers one numeric capacity parameter to read or write, addressed by a request name
' and an integer item.
Imports System.Runtime.InteropServices

<Guid("1E90F6CB-2440-479D-A7F2-8F9AE7DF2829")> _
Public Interface cBDRS_NZTA_BM_PCSuperTStress

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
