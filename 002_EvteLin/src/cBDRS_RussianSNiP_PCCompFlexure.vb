' Declares a COM-visible pair of calls that read and write one numeric capacity setting, picked by
' request name and item index.
Imports System.Runtime.InteropServices

''' <summary>
''' The Guid fixes this interface's COM identity, and each DispId fixes the number that late-bound
''' callers dispatch on, so changing either breaks clients already built against them.
''' </summary>
<Guid("8EED347C-B33B-4A46-AD10-142DC8C14B8B")> _
Public Interface cBDRS_RussianSNiP_PCCompFlexure
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
