Option Strict Off
Option Explicit On

''' <summary>
''' Exposes the full four-member capacity surface of cBDRS_EUROCODE_ConcSolidShr: Double and String
''' forms of both get and set, each forwarded unchanged to the base's inner object.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSolidShr
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSolidShr)
    Implements cBDRS_EUROCODE_ConcSolidShr
    ''' <summary>
    ''' Private plus Implements means this member is reachable only through a
    ''' cBDRS_EUROCODE_ConcSolidShr reference, not through the wrapper type itself. Value is ByRef,
    ''' so whatever the inner call writes into it reaches the caller.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidShr.GetCapacityParam
        ' The inner Integer is returned as is, so any status convention belongs to the inner
        ' object and is neither checked nor mapped here.
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' String counterpart of GetCapacityParam that uses the same RequestName and Item addressing;
    ''' only the type of the ByRef Value differs.
    ''' </summary>
    Private Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_EUROCODE_ConcSolidShr.GetCapacityParamString
        GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Value is ByVal, so a set never changes the caller's variable; only the returned Integer
    ''' reports the outcome.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidShr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Passes the String Value on for the same RequestName and Item pair, with no conversion or
    ''' validation of the text beforehand.
    ''' </summary>
    Private Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_EUROCODE_ConcSolidShr.SetCapacityParamString
        SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Both arguments go to the base untouched. The class declares no fields of its own, so
    ''' everything the forwards use comes from cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' A derived constructor that chains to a parameterised base constructor must make this
        ' call as its first statement.
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Numeric-only counterpart of the ConcSolidShr wrapper. cBDRS_EUROCODE_ConcSolidStr has only the
''' Double get and set, so string requests have no member on this type.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSolidStr
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSolidStr)
    Implements cBDRS_EUROCODE_ConcSolidStr
    ''' <summary>
    ''' There is no Try block here, so anything the inner call throws reaches the caller directly; a
    ''' failed lookup that does not throw shows only in the returned Integer.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidStr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Example: SetCapacityParam(name, 0, 1.5) reaches the inner object as (name, 0, 1.5), with no
    ''' reordering or scaling.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidStr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Same constructor body as the other wrappers in this file: both values pass straight to
    ''' cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' The cWrapper type argument and the Implements clause name the same interface. Keep them in step
''' when copying this pattern for another type.
''' </summary>
Friend Class wBDRS_EUROCODE_ConTBeamCrack
    Inherits cWrapper(Of cBDRS_EUROCODE_ConTBeamCrack)
    Implements cBDRS_EUROCODE_ConTBeamCrack
    ''' <summary>
    ''' RequestName and Item are forwarded without range or Nothing checks, so their valid values
    ''' are whatever the inner object accepts.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamCrack.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Returns the inner result directly, so a caller tests success the same way it would when
    ''' calling the inner object.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamCrack.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_ConTBeamFlex; apart from the interface it names, its body matches the
''' ConTBeamCrack wrapper above.
''' </summary>
Friend Class wBDRS_EUROCODE_ConTBeamFlex
    Inherits cWrapper(Of cBDRS_EUROCODE_ConTBeamFlex)
    Implements cBDRS_EUROCODE_ConTBeamFlex
    ''' <summary>
    ''' The Double written to Value by the inner call is handed back unchanged, with no unit or sign
    ''' conversion in between.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamFlex.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards in the same argument order it receives; a change to the interface signature must be
    ''' mirrored in this call.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamFlex.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' No extra setup beyond the base constructor, so a new instance is ready as soon as cWrapper
    ''' finishes.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Another four-member wrapper, like ConcSolidShr: cBDRS_EUROCODE_ConTBeamShr carries both Double
''' and String capacity access.
''' </summary>
Friend Class wBDRS_EUROCODE_ConTBeamShr
    Inherits cWrapper(Of cBDRS_EUROCODE_ConTBeamShr)
    Implements cBDRS_EUROCODE_ConTBeamShr
    ''' <summary>
    ''' Numeric reads use this member; text-valued parameters for the same RequestName go through
    ''' GetCapacityParamString below.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamShr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The ByRef String is passed to the inner call, so a value written there comes back to the
    ''' caller through this parameter.
    ''' </summary>
    Private Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_EUROCODE_ConTBeamShr.GetCapacityParamString
        GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Each call reaches the inner object once; nothing is cached, so repeated sets are all passed
    ''' on.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamShr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The text is passed on as given, so an empty or Nothing string reaches the inner object
    ''' unchanged.
    ''' </summary>
    Private Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_EUROCODE_ConTBeamShr.SetCapacityParamString
        SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The version argument is not read in this class; only cWrapper receives it.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_ConTBeamStr, shaped like the ConcSolidStr wrapper.
''' </summary>
Friend Class wBDRS_EUROCODE_ConTBeamStr
    Inherits cWrapper(Of cBDRS_EUROCODE_ConTBeamStr)
    Implements cBDRS_EUROCODE_ConTBeamStr
    ''' <summary>
    ''' Reads go straight through, so two consecutive calls with the same arguments return whatever
    ''' the inner object reports each time.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamStr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' No local state is updated, so the only effect of a set is the one the inner object applies.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConTBeamStr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_PCCompCrack with the Double capacity get and set only.
''' </summary>
Friend Class wBDRS_EUROCODE_PCCompCrack
    Inherits cWrapper(Of cBDRS_EUROCODE_PCCompCrack)
    Implements cBDRS_EUROCODE_PCCompCrack
    ''' <summary>
    ''' Item is an Integer index forwarded unchanged; whether it is zero-based, and what happens
    ''' outside its range, is decided by the inner object.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompCrack.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards unchanged; the return value is the inner Integer.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompCrack.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_PCCompFlex. The body is identical to PCCompCrack except for the interface
''' named in Inherits and Implements.
''' </summary>
Friend Class wBDRS_EUROCODE_PCCompFlex
    Inherits cWrapper(Of cBDRS_EUROCODE_PCCompFlex)
    Implements cBDRS_EUROCODE_PCCompFlex
    ''' <summary>
    ''' Because the member is Private, the name GetCapacityParam is free to repeat in every class
    ''' here without clashing; callers pick it through the interface.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompFlex.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Example: a set of 250.0 for item 2 reaches the inner object as 250.0 for item 2, exactly as
    ''' given.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompFlex.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Four-member wrapper for cBDRS_EUROCODE_PCCompShr, adding String access beside the Double pair.
''' </summary>
Friend Class wBDRS_EUROCODE_PCCompShr
    Inherits cWrapper(Of cBDRS_EUROCODE_PCCompShr)
    Implements cBDRS_EUROCODE_PCCompShr
    ''' <summary>
    ''' The Double form of the read, with the same addressing as the String form in the next member.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompShr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Reads a text-valued capacity parameter; the caller's String variable is overwritten only if
    ''' the inner call assigns to it.
    ''' </summary>
    Private Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_EUROCODE_PCCompShr.GetCapacityParamString
        GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The Double setter; string-typed parameters must go through SetCapacityParamString instead.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompShr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the String Value by value, so the caller keeps its own copy whatever the inner
    ''' object does.
    ''' </summary>
    Private Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_EUROCODE_PCCompShr.SetCapacityParamString
        SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Constructed like the other wrappers, with both values handed to cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Numeric-only wrapper for cBDRS_EUROCODE_PCCompStr.
''' </summary>
Friend Class wBDRS_EUROCODE_PCCompStr
    Inherits cWrapper(Of cBDRS_EUROCODE_PCCompStr)
    Implements cBDRS_EUROCODE_PCCompStr
    ''' <summary>
    ''' Result and ByRef Value both come from the inner object; this layer adds nothing to either.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompStr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards unchanged and returns the inner status.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_PCCompStr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_SICmpCnstr with the Double capacity get and set; demand access for this
''' family appears only on the SICmpCnstNS wrapper below.
''' </summary>
Friend Class wBDRS_EUROCODE_SICmpCnstr
    Inherits cWrapper(Of cBDRS_EUROCODE_SICmpCnstr)
    Implements cBDRS_EUROCODE_SICmpCnstr
    ''' <summary>
    ''' Straight forward of the read; no default is put into Value beforehand, so on an unmatched
    ''' request Value holds whatever the inner call leaves there.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SICmpCnstr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the set and returns the inner result.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SICmpCnstr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_SICmpCnstNS, which adds demand get and set beside capacity. Demand values
''' take an extra DemandName key.
''' </summary>
Friend Class wBDRS_EUROCODE_SICmpCnstNS
    Inherits cWrapper(Of cBDRS_EUROCODE_SICmpCnstNS)
    Implements cBDRS_EUROCODE_SICmpCnstNS
    ''' <summary>
    ''' Capacity read, keyed by RequestName and Item only.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SICmpCnstNS.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand values are addressed by RequestName, DemandName and Item, one more key than capacity
    ''' values; the four arguments reach the inner call in the order they arrive.
    ''' </summary>
    Private Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SICmpCnstNS.GetDemandParam
        GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    ''' <summary>
    ''' Capacity and demand are separate members here, and this wrapper does not link a capacity set
    ''' to any demand value.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SICmpCnstNS.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' DemandName is passed on as given, so an unknown name is handled by the inner object, and the
    ''' caller learns the outcome only from the returned Integer.
    ''' </summary>
    Private Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SICmpCnstNS.SetDemandParam
        SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    ''' <summary>
    ''' Like the simpler wrappers, the constructor only passes its two arguments to cWrapper; the
    ''' extra demand members need no added setup.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_SICompServ.
''' </summary>
Friend Class wBDRS_EUROCODE_SICompServ
    Inherits cWrapper(Of cBDRS_EUROCODE_SICompServ)
    Implements cBDRS_EUROCODE_SICompServ
    ''' <summary>
    ''' Forwards the read; Value flows back by reference.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SICompServ.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the set; the returned Integer is the inner status.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SICompServ.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_SICompSrvRb, with the same body as SICompServ.
''' </summary>
Friend Class wBDRS_EUROCODE_SICompSrvRb
    Inherits cWrapper(Of cBDRS_EUROCODE_SICompSrvRb)
    Implements cBDRS_EUROCODE_SICompSrvRb
    ''' <summary>
    ''' Returns the inner result unchanged.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SICompSrvRb.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the three arguments in order.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SICompSrvRb.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_SICompUlt.
''' </summary>
Friend Class wBDRS_EUROCODE_SICompUlt
    Inherits cWrapper(Of cBDRS_EUROCODE_SICompUlt)
    Implements cBDRS_EUROCODE_SICompUlt
    ''' <summary>
    ''' No checks or conversions are added to the read.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SICompUlt.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' No checks or conversions are added to the set.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SICompUlt.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_SteelUCompConstructibility with capacity access only; the NonStgd wrapper
''' that follows adds demand access.
''' </summary>
Friend Class wBDRS_EUROCODE_SteelUCompConstructibility
    Inherits cWrapper(Of cBDRS_EUROCODE_SteelUCompConstructibility)
    Implements cBDRS_EUROCODE_SteelUCompConstructibility
    ''' <summary>
    ''' Forwards the read unchanged.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompConstructibility.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the set unchanged.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompConstructibility.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Wraps cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd, which has both capacity and demand
''' members, laid out like the SICmpCnstNS wrapper.
''' </summary>
Friend Class wBDRS_EUROCODE_SteelUCompConstructibilityNonStgd
    Inherits cWrapper(Of cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd)
    Implements cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand read: DemandName sits between RequestName and Item, matching the position the inner
    ''' call expects, so swapping the two String arguments would address a different value without
    ''' any error here.
    ''' </summary>
    Private Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd.GetDemandParam
        GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand set: all four arguments are forwarded, with Value by value.
    ''' </summary>
    Private Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd.SetDemandParam
        SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_SteelUCompService.
''' </summary>
Friend Class wBDRS_EUROCODE_SteelUCompService
    Inherits cWrapper(Of cBDRS_EUROCODE_SteelUCompService)
    Implements cBDRS_EUROCODE_SteelUCompService
    ''' <summary>
    ''' Straight forward of the read.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompService.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Straight forward of the set.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompService.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_SteelUCompServiceRebar.
''' </summary>
Friend Class wBDRS_EUROCODE_SteelUCompServiceRebar
    Inherits cWrapper(Of cBDRS_EUROCODE_SteelUCompServiceRebar)
    Implements cBDRS_EUROCODE_SteelUCompServiceRebar
    ''' <summary>
    ''' Returns the inner status and the ByRef Value as the inner call left them.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompServiceRebar.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompServiceRebar.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_EUROCODE_SteelUCompUltimate, the last EUROCODE type in this file.
''' </summary>
Friend Class wBDRS_EUROCODE_SteelUCompUltimate
    Inherits cWrapper(Of cBDRS_EUROCODE_SteelUCompUltimate)
    Implements cBDRS_EUROCODE_SteelUCompUltimate
    ''' <summary>
    ''' Forwards the read unchanged.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompUltimate.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the set unchanged.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_SteelUCompUltimate.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' The IRC2010 wrappers start here. They follow the same pattern and differ only in the interface
''' each one names.
''' </summary>
Friend Class wBDRS_IRC2010_SteelICompConstructibility
    Inherits cWrapper(Of cBDRS_IRC2010_SteelICompConstructibility)
    Implements cBDRS_IRC2010_SteelICompConstructibility
    ''' <summary>
    ''' Same forwarding as the EUROCODE wrappers; nothing here depends on which interface family it
    ''' belongs to.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompConstructibility.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the set and returns the inner Integer.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompConstructibility.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Capacity and demand wrapper for cBDRS_IRC2010_SteelICompConstructibilityNonStgd.
''' </summary>
Friend Class wBDRS_IRC2010_SteelICompConstructibilityNonStgd
    Inherits cWrapper(Of cBDRS_IRC2010_SteelICompConstructibilityNonStgd)
    Implements cBDRS_IRC2010_SteelICompConstructibilityNonStgd
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompConstructibilityNonStgd.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand read keyed by RequestName, DemandName and Item, forwarded in that order.
    ''' </summary>
    Private Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompConstructibilityNonStgd.GetDemandParam
        GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompConstructibilityNonStgd.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand set; ByVal Value leaves the caller's variable untouched.
    ''' </summary>
    Private Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompConstructibilityNonStgd.SetDemandParam
        SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelICompRebar.
''' </summary>
Friend Class wBDRS_IRC2010_SteelICompRebar
    Inherits cWrapper(Of cBDRS_IRC2010_SteelICompRebar)
    Implements cBDRS_IRC2010_SteelICompRebar
    ''' <summary>
    ''' Forwards the read unchanged.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompRebar.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompRebar.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelICompService.
''' </summary>
Friend Class wBDRS_IRC2010_SteelICompService
    Inherits cWrapper(Of cBDRS_IRC2010_SteelICompService)
    Implements cBDRS_IRC2010_SteelICompService
    ''' <summary>
    ''' Value comes back by reference from the inner call.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompService.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompService.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelICompStrength.
''' </summary>
Friend Class wBDRS_IRC2010_SteelICompStrength
    Inherits cWrapper(Of cBDRS_IRC2010_SteelICompStrength)
    Implements cBDRS_IRC2010_SteelICompStrength
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompStrength.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Forwards the set unchanged.
    ''' </summary>
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelICompStrength.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelUCompConstructibility; its NonStgd partner follows.
''' </summary>
Friend Class wBDRS_IRC2010_SteelUCompConstructibility
    Inherits cWrapper(Of cBDRS_IRC2010_SteelUCompConstructibility)
    Implements cBDRS_IRC2010_SteelUCompConstructibility
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompConstructibility.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompConstructibility.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Capacity and demand wrapper for cBDRS_IRC2010_SteelUCompConstructibilityNonStgd, shaped like the
''' SteelI version above.
''' </summary>
Friend Class wBDRS_IRC2010_SteelUCompConstructibilityNonStgd
    Inherits cWrapper(Of cBDRS_IRC2010_SteelUCompConstructibilityNonStgd)
    Implements cBDRS_IRC2010_SteelUCompConstructibilityNonStgd
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompConstructibilityNonStgd.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand read: three keys, with the result in ByRef Value.
    ''' </summary>
    Private Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompConstructibilityNonStgd.GetDemandParam
        GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompConstructibilityNonStgd.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Demand set: three keys and a ByVal Value.
    ''' </summary>
    Private Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompConstructibilityNonStgd.SetDemandParam
        SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelUCompRebar.
''' </summary>
Friend Class wBDRS_IRC2010_SteelUCompRebar
    Inherits cWrapper(Of cBDRS_IRC2010_SteelUCompRebar)
    Implements cBDRS_IRC2010_SteelUCompRebar
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompRebar.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompRebar.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelUCompService.
''' </summary>
Friend Class wBDRS_IRC2010_SteelUCompService
    Inherits cWrapper(Of cBDRS_IRC2010_SteelUCompService)
    Implements cBDRS_IRC2010_SteelUCompService
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompService.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompService.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2010_SteelUCompStrength, the last IRC2010 type here.
''' </summary>
Friend Class wBDRS_IRC2010_SteelUCompStrength
    Inherits cWrapper(Of cBDRS_IRC2010_SteelUCompStrength)
    Implements cBDRS_IRC2010_SteelUCompStrength
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompStrength.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2010_SteelUCompStrength.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' The IRC2011 wrappers start here. This one covers cBDRS_IRC2011_CBox2Flex with Double capacity
''' access only.
''' </summary>
Friend Class wBDRS_IRC2011_CBox2Flex
    Inherits cWrapper(Of cBDRS_IRC2011_CBox2Flex)
    Implements cBDRS_IRC2011_CBox2Flex
    ''' <summary>
    ''' Forwards the read unchanged.
    ''' </summary>
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2011_CBox2Flex.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2011_CBox2Flex.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Four-member wrapper for cBDRS_IRC2011_CBox2Shr, adding String capacity access like the other Shr
''' wrappers.
''' </summary>
Friend Class wBDRS_IRC2011_CBox2Shr
    Inherits cWrapper(Of cBDRS_IRC2011_CBox2Shr)
    Implements cBDRS_IRC2011_CBox2Shr
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2011_CBox2Shr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Text read through a ByRef String, forwarded with the same addressing as the Double read.
    ''' </summary>
    Private Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_IRC2011_CBox2Shr.GetCapacityParamString
        GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2011_CBox2Shr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Text set, passed by value to the inner object.
    ''' </summary>
    Private Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_IRC2011_CBox2Shr.SetCapacityParamString
        SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2011_CBox2Str.
''' </summary>
Friend Class wBDRS_IRC2011_CBox2Str
    Inherits cWrapper(Of cBDRS_IRC2011_CBox2Str)
    Implements cBDRS_IRC2011_CBox2Str
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2011_CBox2Str.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2011_CBox2Str.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Two-member wrapper for cBDRS_IRC2011_CBoxFlex, the counterpart of CBox2Flex for its own
''' interface.
''' </summary>
Friend Class wBDRS_IRC2011_CBoxFlex
    Inherits cWrapper(Of cBDRS_IRC2011_CBoxFlex)
    Implements cBDRS_IRC2011_CBoxFlex
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2011_CBoxFlex.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2011_CBoxFlex.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Four-member wrapper for cBDRS_IRC2011_CBoxShr, with both Double and String capacity access.
''' </summary>
Friend Class wBDRS_IRC2011_CBoxShr
    Inherits cWrapper(Of cBDRS_IRC2011_CBoxShr)
    Implements cBDRS_IRC2011_CBoxShr
    Private Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_IRC2011_CBoxShr.GetCapacityParam
        GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Text read; the caller's String changes only if the inner call assigns to it.
    ''' </summary>
    Private Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_IRC2011_CBoxShr.GetCapacityParamString
        GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_IRC2011_CBoxShr.SetCapacityParam
        SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Text set; the string is forwarded as given, with no trimming or checks.
    ''' </summary>
    Private Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_IRC2011_CBoxShr.SetCapacityParamString
        SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Constructed like every other wrapper in this file, by passing both values to cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
