' Lets COM callers read a numeric capacity parameter through the ByRef Value, or set one, by
' request name and item index.
Imports System.Runtime.InteropServices

<Guid("8E029922-E0FF-4F43-8448-6A54B8AF1014")> _
Public Interface cBDRS_IRC2010_SteelICompService

    <DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer


End Interface
