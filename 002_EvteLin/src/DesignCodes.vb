' Fourteen thin adapter classes each pass every call straight to ObjInner and return its Integer
' result unchanged. Each class inherits cWrapper(Of T), with T set to the same cDCo interface it
' also implements, and this pairing holds for every class here. The constructor hands the inner
' object and a version number to the base class. Nothing in this file sets or checks ObjInner, so
' the four methods depend on it being usable once construction finishes. No class keeps its own
' state, checks arguments or translates status codes, so every result matches what the inner
' object returns.
Option Strict On
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices

''' <summary>
''' Option Strict On makes late binding a compile error, so ObjInner must be a typed member that
''' exposes these four methods, even though the constructor receives the inner object only As
''' Object. Every member below is Private but satisfies the interface through Implements, so outside
''' code reaches it only through a cDCoCSA_A23_3_19 reference.
''' </summary>
Friend Class wDCoCSA_A23_3_19
    Inherits cWrapper(Of cDCoCSA_A23_3_19)
    Implements cDCoCSA_A23_3_19

    ''' <summary>
    ''' Value and ProgDet are outputs. The wrapper passes its own ByRef parameters on, so whatever
    ''' the inner method writes into them reaches the caller, as long as the inner signature also
    ''' takes them ByRef. The Integer is the inner status, returned untouched with no success check
    ''' here.
    ''' </summary>
    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoCSA_A23_3_19.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    ''' <summary>
    ''' Item selects which preference to read. There is no range check here, so an unknown Item is
    ''' handled or rejected only by the inner object, and that outcome shows up in the returned
    ''' Integer.
    ''' </summary>
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoCSA_A23_3_19.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' Because this method is private and called through the interface, an omitted ItemType takes
    ''' the default declared on the interface member rather than this one. Whichever value arrives
    ''' is forwarded explicitly, so the inner call always receives an ItemType argument.
    ''' </summary>
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoCSA_A23_3_19.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    ''' <summary>
    ''' Writes are neither cached nor validated in the wrapper. A later GetPreference with the same
    ''' Item therefore returns whatever the inner object reports at that time.
    ''' </summary>
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoCSA_A23_3_19.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' Both arguments go to cWrapper unchanged, and version is not read anywhere in this class.
    ''' </summary>
    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class uses the same forwarding pattern as the one above, bound to cDCoEurocode_2_2004. The
''' classes share no code, so a change to one wrapper's behaviour has to be repeated by hand in each
''' of the others.
''' </summary>
Friend Class wDCoEurocode_2_2004
    Inherits cWrapper(Of cDCoEurocode_2_2004)
    Implements cDCoEurocode_2_2004

    ''' <summary>
    ''' The inner object alone decides which Name and Item pairs exist. An unmatched pair surfaces
    ''' only through the returned Integer and whatever the inner call leaves in Value and ProgDet.
    ''' </summary>
    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoEurocode_2_2004.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoEurocode_2_2004.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoEurocode_2_2004.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoEurocode_2_2004.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoHong_Kong_CP_2013. Like its siblings it converts nothing, so Value goes in
''' and comes out as a Double and the Integer status is the inner one.
''' </summary>
Friend Class wDCoHong_Kong_CP_2013
    Inherits cWrapper(Of cDCoHong_Kong_CP_2013)
    Implements cDCoHong_Kong_CP_2013

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoHong_Kong_CP_2013.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoHong_Kong_CP_2013.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' Value is passed exactly as given, so a negative, zero or non-finite Double reaches the inner
    ''' object without adjustment.
    ''' </summary>
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoHong_Kong_CP_2013.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoHong_Kong_CP_2013.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class forwards to a cDCoIndian_IRC_112_2020 implementation. It is a separate type from
''' wDCoIndian_IS_456_2000 below even though the bodies match, because the generic argument of
''' cWrapper and the implemented interface differ between the two.
''' </summary>
Friend Class wDCoIndian_IRC_112_2020
    Inherits cWrapper(Of cDCoIndian_IRC_112_2020)
    Implements cDCoIndian_IRC_112_2020

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoIndian_IRC_112_2020.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoIndian_IRC_112_2020.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoIndian_IRC_112_2020.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoIndian_IRC_112_2020.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' The four forwarding methods and constructor have the same shape as every wrapper in this file,
''' and the ItemType default here is again eItemType.Objects.
''' </summary>
Friend Class wDCoIndian_IS_456_2000
    Inherits cWrapper(Of cDCoIndian_IS_456_2000)
    Implements cDCoIndian_IS_456_2000

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoIndian_IS_456_2000.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoIndian_IS_456_2000.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' Name and ItemType pass through untouched, including a Nothing Name, so their meaning and
    ''' validation belong to the inner object.
    ''' </summary>
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoIndian_IS_456_2000.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoIndian_IS_456_2000.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoItalianNTC2008C. Its name is the interface name with a w prefix in place of
''' the leading c, which is the pattern all fourteen classes here follow.
''' </summary>
Friend Class wDCoItalianNTC2008C
    Inherits cWrapper(Of cDCoItalianNTC2008C)
    Implements cDCoItalianNTC2008C

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoItalianNTC2008C.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoItalianNTC2008C.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoItalianNTC2008C.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoItalianNTC2008C.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class adds nothing to cDCoKCI_1999 calls beyond the indirection through ObjInner. Results
''' and status codes match calling the inner object directly.
''' </summary>
Friend Class wDCoKCI_1999
    Inherits cWrapper(Of cDCoKCI_1999)
    Implements cDCoKCI_1999

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoKCI_1999.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    ''' <summary>
    ''' The wrapper leaves Value as the caller passed it; any change comes only from the inner
    ''' GetPreference call.
    ''' </summary>
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoKCI_1999.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoKCI_1999.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoKCI_1999.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class is kept separate from wDCoMexican_RCDF_2017 below. Each targets its own interface, so
''' an instance of one cannot be used where the other interface is expected.
''' </summary>
Friend Class wDCoMexican_RCDF_2004
    Inherits cWrapper(Of cDCoMexican_RCDF_2004)
    Implements cDCoMexican_RCDF_2004

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoMexican_RCDF_2004.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoMexican_RCDF_2004.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoMexican_RCDF_2004.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoMexican_RCDF_2004.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoMexican_RCDF_2017 with the same four pass-through members as the 2004 class
''' above. There is no shared logic between them to keep in step.
''' </summary>
Friend Class wDCoMexican_RCDF_2017
    Inherits cWrapper(Of cDCoMexican_RCDF_2017)
    Implements cDCoMexican_RCDF_2017

    ''' <summary>
    ''' ProgDet travels with Value through the same single inner call, so both outputs come from one
    ''' read of the inner object.
    ''' </summary>
    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoMexican_RCDF_2017.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoMexican_RCDF_2017.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoMexican_RCDF_2017.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoMexican_RCDF_2017.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoNZS_3101_2006. The constructor accepts any Object, so this class does not
''' check whether objInner really provides this interface.
''' </summary>
Friend Class wDCoNZS_3101_2006
    Inherits cWrapper(Of cDCoNZS_3101_2006)
    Implements cDCoNZS_3101_2006

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoNZS_3101_2006.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoNZS_3101_2006.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoNZS_3101_2006.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    ''' <summary>
    ''' The Integer from the inner SetPreference is the only signal of whether the write took
    ''' effect, because the wrapper neither throws nor logs.
    ''' </summary>
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoNZS_3101_2006.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoSingapore_CP_65_99. As with every class here, its members can be called
''' only through the interface, because the class itself exposes just the constructor publicly.
''' </summary>
Friend Class wDCoSingapore_CP_65_99
    Inherits cWrapper(Of cDCoSingapore_CP_65_99)
    Implements cDCoSingapore_CP_65_99

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoSingapore_CP_65_99.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoSingapore_CP_65_99.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoSingapore_CP_65_99.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoSingapore_CP_65_99.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' The constructor is Public while the class is Friend, so only code in the same assembly can
    ''' create this wrapper.
    ''' </summary>
    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoSP63133302011 with the same forwarding members. Any status code or output
''' value comes unchanged from the inner object.
''' </summary>
Friend Class wDCoSP63133302011
    Inherits cWrapper(Of cDCoSP63133302011)
    Implements cDCoSP63133302011

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoSP63133302011.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoSP63133302011.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' The Optional ItemType here matches the default used by the other SetOverwrite wrappers,
    ''' eItemType.Objects, so the classes stay consistent for direct callers inside the class.
    ''' </summary>
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoSP63133302011.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoSP63133302011.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoTS_500_2000 and is a separate type from wDCoTS_500_2000_R2018 below. A
''' change made to one does not carry over to the other.
''' </summary>
Friend Class wDCoTS_500_2000
    Inherits cWrapper(Of cDCoTS_500_2000)
    Implements cDCoTS_500_2000

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoTS_500_2000.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoTS_500_2000.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoTS_500_2000.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoTS_500_2000.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This class wraps cDCoTS_500_2000_R2018. It is the last of the fourteen adapters and follows the
''' identical pattern, so a new adapter can be added by copying any one of them and swapping both
''' type names.
''' </summary>
Friend Class wDCoTS_500_2000_R2018
    Inherits cWrapper(Of cDCoTS_500_2000_R2018)
    Implements cDCoTS_500_2000_R2018

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCoTS_500_2000_R2018.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function

    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCoTS_500_2000_R2018.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function

    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCoTS_500_2000_R2018.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function

    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCoTS_500_2000_R2018.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' The inner object and version reach cWrapper exactly as given. No argument is checked for
    ''' Nothing or for range before the base constructor runs.
    ''' </summary>
    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
