' Declares a COM interface whose one method reads a preference by item number, returning both a
' text and a numeric value. A wrapper class forwards that call to the inner object held by
' cWrapper.
Option Explicit On
Option Strict On

<Runtime.InteropServices.Guid("B572E2AB-93B0-4B62-B4A6-4691ADC17822")>
Public Interface cDConcSlabACI318_25
	<Runtime.InteropServices.DispId(1)>
	Function GetPreference(
		Item As Integer,
		ByRef textValue As String,
		ByRef numericValue As Double) As Integer
End Interface

'=========================================================================================================================

Friend Class wDConcSlabACI318_25
	Inherits cWrapper(Of cDConcSlabACI318_25)
	Implements cDConcSlabACI318_25

	''' <summary>
	''' textValue and numericValue are both passed ByRef, so the caller sees what the inner object
	''' sets in them.
	''' </summary>
	Function GetPreference(
		Item As Integer,
		ByRef textValue As String,
		ByRef numericValue As Double) As Integer Implements cDConcSlabACI318_25.GetPreference
		Return Me.ObjInner.GetPreference(Item, textValue, numericValue)
	End Function

	Public Sub New(objInner As Object, version As Double)
		MyBase.new(objInner, version)
	End Sub

End Class
