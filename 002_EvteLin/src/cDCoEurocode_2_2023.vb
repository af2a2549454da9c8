' Exposes to COM the reading and writing of overwrite values for a named item and of preference
' values selected by item number. A wrapper class implements each call by passing its arguments to
' the inner object held by cWrapper and returning that object's Integer result. Output values
' travel back to the caller through ByRef parameters.
Option Explicit On
Option Strict On

''' <summary>
''' The Guid and the DispIds on each member identify this interface and its methods to COM, so
''' changing them breaks clients already bound to the old values.
''' </summary>
<Runtime.InteropServices.Guid("0224342F-8269-4018-89A9-EB5A82D9A4AE")>
Public Interface cDCoEurocode_2_2023
    <Runtime.InteropServices.DispId(1)>
    Function GetOverwrite(
        Name As String,
        Item As Integer,
        ByRef Value As Double,
        ByRef ProgDet As Boolean) As Integer

    <Runtime.InteropServices.DispId(2)>
    Function GetPreference(
        Item As Integer,
        ByRef Value As Double) As Integer

    <Runtime.InteropServices.DispId(3)>
    Function SetOverwrite(
        Name As String,
        Item As Integer,
        Value As Double,
        Optional ItemType As eItemType = eItemType.Objects) As Integer

    <Runtime.InteropServices.DispId(4)>
    Function SetPreference(
        Item As Integer,
        Value As Double) As Integer
End Interface

'=========================================================================================================================

Friend Class wDCoEurocode_2_2023
    Inherits cWrapper(Of cDCoEurocode_2_2023)
    Implements cDCoEurocode_2_2023

    ''' <summary>
    ''' Value and ProgDet are handed ByRef to the inner call, so both outputs come from the inner
    ''' object without any change here.
    ''' </summary>
    Function GetOverwrite(
        Name As String,
        Item As Integer,
        ByRef Value As Double,
        ByRef ProgDet As Boolean) As Integer Implements cDCoEurocode_2_2023.GetOverwrite
        Return Me.ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Function GetPreference(
        Item As Integer,
        ByRef Value As Double) As Integer Implements cDCoEurocode_2_2023.GetPreference
        Return Me.ObjInner.GetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' When a caller omits ItemType, eItemType.Objects is passed on, because the interface and this
    ''' class declare the same default.
    ''' </summary>
    Function SetOverwrite(
        Name As String,
        Item As Integer,
        Value As Double,
        Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoEurocode_2_2023.SetOverwrite
        Return Me.ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Function SetPreference(
        Item As Integer,
        Value As Double) As Integer Implements cDCoEurocode_2_2023.SetPreference
        Return Me.ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.new(objInner, version)
    End Sub

End Class
