' Declares a COM interface for getting and setting a capacity parameter selected by request name
' and item index. A thin wrapper class implements it by forwarding every call to the inner object
' held by cWrapper, passing arguments through and returning the inner Integer result unchanged.
Option Explicit On
Option Strict On

<Runtime.InteropServices.Guid("9DF15282-233D-4D12-BB13-7814783B93DA")>
Public Interface cBDRS_UKCS454_PCCompShrRating
	<Runtime.InteropServices.DispId(1)>
	Function GetCapacityParam(
		RequestName As String,
		Item As Integer,
		ByRef Value As Double) As Integer

	<Runtime.InteropServices.DispId(2)>
	Function SetCapacityParam(
		RequestName As String,
		Item As Integer,
		Value As Double) As Integer
End Interface

'=========================================================================================================================

Friend Class wBDRS_UKCS454_PCCompShrRating
	Inherits cWrapper(Of cBDRS_UKCS454_PCCompShrRating)
	Implements cBDRS_UKCS454_PCCompShrRating

	Function GetCapacityParam(
		RequestName As String,
		Item As Integer,
		ByRef Value As Double) As Integer Implements cBDRS_UKCS454_PCCompShrRating.GetCapacityParam
		Return Me.ObjInner.GetCapacityParam(RequestName, Item, Value)
	End Function

	''' <summary>
	''' The wrapper keeps no copy of Value, so a later GetCapacityParam returns whatever the inner
	''' object itself holds.
	''' </summary>
	Function SetCapacityParam(
		RequestName As String,
		Item As Integer,
		Value As Double) As Integer Implements cBDRS_UKCS454_PCCompShrRating.SetCapacityParam
		Return Me.ObjInner.SetCapacityParam(RequestName, Item, Value)
	End Function

	Public Sub New(objInner As Object, version As Double)
		MyBase.new(objInner, version)
	End Sub

End Class
