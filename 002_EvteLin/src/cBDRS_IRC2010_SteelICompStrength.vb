' Gives COM clients a get and a set of one numeric capacity parameter; each call returns an
' Integer besides the value.
Imports System.Runtime.InteropServices

<Guid("AE952B4B-3678-403F-AF2F-55A1F7225DC6")> _
Public Interface cBDRS_IRC2010_SteelICompStrength

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer


End Interface
