''' <summary>
''' Implements the interface by forwarding each call unchanged to the ObjInner object held by the
''' cWrapper base, and returns that call's Integer result as is. ByRef Value and ProgDet receive
''' whatever the inner method writes back. The members are Private, so callers reach them only
''' through the interface, and the constructor passes objInner and version straight to the base.
''' </summary>
Friend Class wDCoCSA_A23_3_24
    Inherits cWrapper(Of cDCoCSA_A23_3_24)
    Implements cDCoCSA_A23_3_24

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoCSA_A23_3_24.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoCSA_A23_3_24.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoCSA_A23_3_24.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoCSA_A23_3_24.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function
End Class
