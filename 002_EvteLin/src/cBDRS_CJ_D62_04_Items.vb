' Declares eight COM parameter interfaces, one per check kind named in the suffix, all addressing
' values by a request name plus an integer item. Three shapes occur. The first is a capacity-only
' Get/Set pair. The second adds a demand pair, whose values are further keyed by a demand name.
' The third pairs numeric and string capacity values. Every function returns an Integer; getters
' pass the value back through a ByRef argument and setters take it ByVal.
Imports System.Runtime.InteropServices

''' <summary>
''' In the demand-bearing shape, DispIds run Get capacity, Get demand, Set capacity, Set demand. As
''' a result SetCapacityParam is DispId 3 here but 2 in the capacity-only interfaces, so late-bound
''' clients must resolve numbers per interface rather than per member name.
''' </summary>
<Guid("AF8A71BB-3662-4450-B98D-A8BEF26EE475")> Public Interface cBDRS_CJ_D62_04_CBoxCrkPrin
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	''' <summary>
	''' DemandName is a second string key placed before Item. A demand value is therefore identified
	''' by three parts, while a capacity value needs only RequestName and Item.
	''' </summary>
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This has the same member list as cBDRS_CJ_D62_04_CBoxCrkPrin but its own Guid. COM treats the
''' two as unrelated types, and a client cannot query one through the other's identifier.
''' </summary>
<Guid("E3778B55-AE39-43CC-9CB8-C4CBF60A95F1")> Public Interface cBDRS_CJ_D62_04_CBoxCrkStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is the capacity-only shape, with just the two capacity members at DispIds 1 and 2.
''' </summary>
<Guid("CAA456B7-1BA8-44F3-98CA-F8122F872DB6")> Public Interface cBDRS_CJ_D62_04_CBoxCrkWth
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' cBDRS_CJ_D62_04_CBoxFlex, cBDRS_CJ_D62_04_CBoxPrin and cBDRS_CJ_D62_04_CBoxStress repeat the
''' four-member demand layout and DispId order of cBDRS_CJ_D62_04_CBoxCrkPrin.
''' </summary>
<Guid("18EE0E5C-93BD-416A-9021-6274C963ABAE")> Public Interface cBDRS_CJ_D62_04_CBoxFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

<Guid("FD23E56F-5D5C-411C-B160-5FF1F67E966C")> Public Interface cBDRS_CJ_D62_04_CBoxPrin
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

<Guid("F52F7F00-0081-41FC-98E1-B7F25D179B91")> Public Interface cBDRS_CJ_D62_04_CBoxShear
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	''' <summary>
	''' The string getter shares the RequestName and Item addressing of the numeric getter but
	''' returns text through a ByRef String, which COM interop marshals as a BSTR by default. The
	''' string setter at DispId 4 mirrors it.
	''' </summary>
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

<Guid("292F7DF6-B86E-46D9-AF09-E1BA111AE68F")> Public Interface cBDRS_CJ_D62_04_CBoxStress
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is capacity-only, like cBDRS_CJ_D62_04_CBoxCrkWth, so it exposes no demand or string
''' access.
''' </summary>
<Guid("2321B717-875E-4031-8D7F-A920D05386F7")> Public Interface cBDRS_CJ_D62_04_CBoxTdnStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
