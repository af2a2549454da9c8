' Offers COM callers one numeric capacity parameter to read or write, addressed by a request name
' and an integer item.
Imports System.Runtime.InteropServices

<Guid("F5BEA5DA-206E-40D6-8B40-6AA5988DF8F5")> _
Public Interface cBDRS_RussianSNiP_CBoxStress

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
