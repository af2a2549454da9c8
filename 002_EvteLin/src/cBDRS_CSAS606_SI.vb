Imports System.Runtime.InteropServices

''' <summary>
''' This interface is returned by SteelICompConstructNonStgd at DispId 15. Its demand members sit at
''' DispIds 2 and 4, interleaved with the capacity members, so its SetCapacityParam is DispId 3
''' instead of 2.
''' </summary>
<Guid("35CA795D-F5D9-4CB7-82C0-04EDE78FC5FF")> Public Interface cBDRS_CSAS606_SICompCnstNS
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by SteelICompConstruct at DispId 14 and has no demand members, unlike
''' cBDRS_CSAS606_SICompCnstNS.
''' </summary>
<Guid("11C359A0-E3F0-4271-AA89-D52BD4A4A5F3")> Public Interface cBDRS_CSAS606_SICompCnstr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

<Guid("976338BA-2FDA-402A-9786-7D69E925E35F")> Public Interface cBDRS_CSAS606_SICompServ
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' The rating interfaces keep the same two members and DispIds as cBDRS_CSAS606_SICompServ and
''' cBDRS_CSAS606_SICompStr. Only the Guid distinguishes them to a COM client.
''' </summary>
<Guid("738211BA-C382-46AE-B260-8C0F7424B002")> Public Interface cBDRS_CSAS606_SICompServRating
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

<Guid("ABB30275-0540-4112-9837-C2C274597D24")> Public Interface cBDRS_CSAS606_SICompStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

<Guid("6D1895A0-F501-4572-9AFD-77A5D581DD81")> Public Interface cBDRS_CSAS606_SICompStrRating
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
