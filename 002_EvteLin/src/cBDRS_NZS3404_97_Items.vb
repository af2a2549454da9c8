Imports System.Runtime.InteropServices

''' <summary>
''' The request interfaces that cBDRS_NZ_NZS3404_97 hands out. Flexure and stress take the numeric
''' capacity pair at DispIds 1 and 2; shear adds the string pair, as its CSA and Eurocode siblings do.
''' </summary>
<Guid("056CD9DC-21DB-4A06-877F-18DD48FCF9C2")> Public Interface cBDRS_NZS3404_97_CBoxFlex
	''' <summary>
	''' Value is ByRef, so the requested number comes back through it, while the Integer return is a
	''' separate result.
	''' </summary>
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	''' <summary>
	''' Takes the same RequestName and Item keys as GetCapacityParam, but passes Value in by value.
	''' </summary>
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' Adding the string pair moves SetCapacityParam to DispId 3. A late-bound caller that reuses
''' DispId 2 from the flexure interface reaches GetCapacityParamString here instead.
''' </summary>
<Guid("EB3C14ED-228B-45B4-BEF2-0053507A3C40")> Public Interface cBDRS_NZS3404_97_CBoxShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	''' <summary>
	''' String counterpart of GetCapacityParam. The text comes back through the ByRef Value, keyed
	''' by the same RequestName and Item.
	''' </summary>
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	''' <summary>
	''' Sits last at DispId 4, after both numeric and string getters, so it is not paired by DispId
	''' with GetCapacityParamString.
	''' </summary>
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' Has the same shape and DispIds as the flexure interface. Only the Guid tells them apart for COM
''' clients.
''' </summary>
<Guid("52E0F67D-1ABD-42E3-A134-BBB3C482DD7C")> Public Interface cBDRS_NZS3404_97_CBoxStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' Repeats the CBox members under its own Guids. An object exposing one interface is not reachable
''' through the other's interface ID, even though the signatures match.
''' </summary>
<Guid("B779E764-69BE-4C88-8551-D3B3DA3EBB70")> Public Interface cBDRS_NZS3404_97_CBox2Flex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' Has the same DispId order as the CBox shear interface, so SetCapacityParam is again at 3 rather
''' than 2.
''' </summary>
<Guid("80A3CCD2-C5E4-4FA5-A1F9-339D257C1B93")> Public Interface cBDRS_NZS3404_97_CBox2Shr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

<Guid("C938A12D-22FB-413B-9370-CE021382C282")> Public Interface cBDRS_NZS3404_97_CBox2Str
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' PCComp follows the same flexure, shear and stress pattern, so code written for one request type
''' carries over by DispId but not by interface identity.
''' </summary>
<Guid("DA4134EA-8C96-427E-8307-17DF6C58FEE6")> Public Interface cBDRS_NZS3404_97_PCCompFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' Like the other two shear interfaces, it adds the string getter at 2 and setter at 4.
''' </summary>
<Guid("48DDA7AA-1E97-4D99-9DEA-7C476100F441")> Public Interface cBDRS_NZS3404_97_PCCompShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' Numeric pair only, like every stress interface here, so no string parameter can be set through
''' it.
''' </summary>
<Guid("5AB953F9-3333-4287-8B49-86F9573AF554")> Public Interface cBDRS_NZS3404_97_PCCompStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
