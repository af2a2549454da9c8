' Provides a COM interface to get and set a capacity parameter addressed by request name and item
' index. A wrapper class implements it; each of its methods forwards the call to the inner object
' from cWrapper and returns that object's Integer result as is.
Option Explicit On
Option Strict On

''' <summary>
''' The Guid and DispId values fix how COM clients find this interface and its two methods, so
''' changing them breaks clients already bound to the old ones.
''' </summary>
<Runtime.InteropServices.Guid("89A81C4B-021E-4CBE-8C13-B97F2FB1A3F3")>
Public Interface cBDRS_UKCS454_CBox2ShrRating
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

Friend Class wBDRS_UKCS454_CBox2ShrRating
	Inherits cWrapper(Of cBDRS_UKCS454_CBox2ShrRating)
	Implements cBDRS_UKCS454_CBox2ShrRating

	Function GetCapacityParam(
		RequestName As String,
		Item As Integer,
		ByRef Value As Double) As Integer Implements cBDRS_UKCS454_CBox2ShrRating.GetCapacityParam
		Return Me.ObjInner.GetCapacityParam(RequestName, Item, Value)
	End Function

	Function SetCapacityParam(
		RequestName As String,
		Item As Integer,
		Value As Double) As Integer Implements cBDRS_UKCS454_CBox2ShrRating.SetCapacityParam
		Return Me.ObjInner.SetCapacityParam(RequestName, Item, Value)
	End Function

	Public Sub New(objInner As Object, version As Double)
		MyBase.new(objInner, version)
	End Sub

End Class
