Option Strict Off
Option Explicit On

''' <summary>
''' Each wrapper in this file inherits cWrapper over the same interface it implements, so an
''' instance can be handed out wherever that interface is expected, while every call still lands on
''' the wrapped object. This one exposes numeric and string capacity parameters, both read and
''' write, and has no demand members.
''' </summary>
Friend Class wBDRS_CANCSAS606_PCCompShrRating
    Inherits cWrapper(Of cBDRS_CANCSAS606_PCCompShrRating)
    Implements cBDRS_CANCSAS606_PCCompShrRating


    ''' <summary>
    ''' The implementing methods are Private, so they are reachable only through a reference typed
    ''' as the interface, never through the wrapper class itself. Every interface member needs an
    ''' implementing method here, so a member added to the interface keeps the class from compiling
    ''' until a forwarder is written for it.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_PCCompShrRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompShrRating.GetCapacityParam

        ' The inner status code is returned unchanged, and nothing here checks RequestName, Item
        ' or Value, so any name or range rule belongs to the wrapped object alone. This method has
        ' no handler, so an exception from the inner call reaches the caller as thrown.
        cBDRS_CANCSAS606_PCCompShrRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is ByRef and goes straight into the inner call, so whatever string the wrapped object
    ''' writes is what the caller's variable holds afterwards.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_PCCompShrRating_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CANCSAS606_PCCompShrRating.GetCapacityParamString

        ' This method never assigns Value itself. If the inner call leaves it untouched, the
        ' caller still holds the string it passed in, including Nothing.
        cBDRS_CANCSAS606_PCCompShrRating_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The wrapper keeps no copy of what is set, so a later read always asks the wrapped object
    ''' again rather than echoing this value.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_PCCompShrRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompShrRating.SetCapacityParam

        ' Value arrives ByVal, so the wrapped object gets a copy and the caller's Double cannot
        ' change. Only the returned Integer reports the outcome.
        cBDRS_CANCSAS606_PCCompShrRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Text values have their own members, separate from the Double ones, so a string setting is
    ''' never converted to a number in this class.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_PCCompShrRating_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CANCSAS606_PCCompShrRating.SetCapacityParamString

        ' A Nothing or empty Value is forwarded as it is. This class adds no default, trimming or
        ' length check, so the wrapped object alone decides how either case is handled.
        cBDRS_CANCSAS606_PCCompShrRating_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The inner object arrives typed as Object, and this constructor adds no check of its own that
    ''' it provides the members the forwarders call. Both arguments go to cWrapper exactly as
    ''' received.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' MyBase.New has to be the first statement of a constructor, and it is the only one here.
        ' Whatever cWrapper does with objInner and version is all the setup an instance gets.
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only, read and write, with the same pass-through rules as the class
''' above.
''' </summary>
Friend Class wBDRS_CANCSAS606_PCCompStr
    Inherits cWrapper(Of cBDRS_CANCSAS606_PCCompStr)
    Implements cBDRS_CANCSAS606_PCCompStr


    ''' <summary>
    ''' Value is ByRef, so the number the wrapped object writes comes back to the caller.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_PCCompStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompStr.GetCapacityParam

        ' Assigning to the function name sets its return value, and nothing follows it. The status
        ' code the caller sees is exactly the inner one, with no mapping of failure codes.
        cBDRS_CANCSAS606_PCCompStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' This method is Private and reached only through its Implements clause, so it can be renamed
    ''' freely. Its parameter types and ByVal/ByRef modes must stay identical to the interface
    ''' member, or the class will not compile.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_PCCompStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompStr.SetCapacityParam

        ' Item is already an Integer when it gets here. A caller compiled with Option Strict Off
        ' that passes a Double has it rounded first, with ties going to the even number, so 2.5
        ' becomes 2 and 3.5 becomes 4.
        cBDRS_CANCSAS606_PCCompStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Same construction as every wrapper here: both arguments are handed to cWrapper unchanged.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' version is a Double and is not inspected here, so a wrapper can be built with any value.
        ' Any check on it belongs to cWrapper.
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only; there are no string or demand members to forward.
''' </summary>
Friend Class wBDRS_CSAS606_SICompCnstr
    Inherits cWrapper(Of cBDRS_CSAS606_SICompCnstr)
    Implements cBDRS_CSAS606_SICompCnstr


    ''' <summary>
    ''' RequestName is forwarded as given, with no case folding or trimming. Two names that differ
    ''' only in case reach the wrapped object as different strings.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompCnstr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompCnstr.GetCapacityParam

        ' Value is not reset before the call. If the inner getter reports failure without writing
        ' it, the caller keeps its earlier number, for example a 0 it initialised.
        cBDRS_CSAS606_SICompCnstr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Setting through the wrapper stores nothing locally. A following GetCapacityParam on this
    ''' instance goes back to the wrapped object for its answer.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompCnstr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompCnstr.SetCapacityParam

        ' An Integer that the caller passes for Value widens to Double before this method runs, so
        ' 7 arrives as 7.0. No conversion happens in this class.
        cBDRS_CSAS606_SICompCnstr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' objInner is not cast to the interface here; it reaches cWrapper still typed as Object.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' This wrapper adds demand parameters next to the numeric capacity ones. A demand value is
''' addressed by both a RequestName and a DemandName.
''' </summary>
Friend Class wBDRS_CSAS606_SICompCnstNS
    Inherits cWrapper(Of cBDRS_CSAS606_SICompCnstNS)
    Implements cBDRS_CSAS606_SICompCnstNS


    ''' <summary>
    ''' A caller can pass zero or a negative Item, and nothing here rejects it. Range rules for Item
    ''' belong to the wrapped object.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompCnstNS_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompCnstNS.GetCapacityParam

        ' If the inner call throws, the assignment never happens and the exception leaves this
        ' method unchanged. There is no On Error or Try here to turn it into a status code.
        cBDRS_CSAS606_SICompCnstNS_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' RequestName and DemandName are both String, and this file compiles with Option Strict Off,
    ''' which also allows an implicit Double-to-Integer conversion. Arguments passed in the wrong
    ''' order can therefore still compile, so keep them in the interface's order.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompCnstNS_GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompCnstNS.GetDemandParam

        ' The status code and the ByRef Value both come from the wrapped object unchanged.
        cBDRS_CSAS606_SICompCnstNS_GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' Capacity setters take RequestName and Item only, while the demand setter below puts
    ''' DemandName between them. The two families are not interchangeable, even though both end in
    ''' Value.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompCnstNS_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompCnstNS.SetCapacityParam

        ' The inner status code becomes the function result without being compared to any success
        ' value. Acting on a failure is left to the caller.
        cBDRS_CSAS606_SICompCnstNS_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The argument order matches the demand getter, except that Value is passed by value here, so
    ''' nothing flows back to the caller except the status code.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompCnstNS_SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompCnstNS.SetDemandParam

        ' Arguments keep their positions one for one. A call with names "A" and "B" reaches the
        ' wrapped object as ("A", "B", Item, Value).
        cBDRS_CSAS606_SICompCnstNS_SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' The demand members need nothing extra at construction; the same two arguments are enough.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' MyBase.New is the only statement. If cWrapper's constructor throws, the New expression
        ' yields no instance at all.
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only, read and write.
''' </summary>
Friend Class wBDRS_CSAS606_SICompServ
    Inherits cWrapper(Of cBDRS_CSAS606_SICompServ)
    Implements cBDRS_CSAS606_SICompServ


    ''' <summary>
    ''' Callers use the interface member named after Implements. The long Private name is visible
    ''' only inside the class.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompServ_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompServ.GetCapacityParam

        ' The ByRef Value is the caller's variable passed onward, so a number the wrapped object
        ' writes reaches it once the call returns.
        cBDRS_CSAS606_SICompServ_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A Value of NaN or infinity is forwarded like any other Double, since this method checks
    ''' nothing.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompServ_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompServ.SetCapacityParam

        cBDRS_CSAS606_SICompServ_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The class is Friend, so only code in the same assembly can construct it, even though New is
    ''' Public.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only, forwarded with no change to names, items or values.
''' </summary>
Friend Class wBDRS_CSAS606_SICompServRating
    Inherits cWrapper(Of cBDRS_CSAS606_SICompServRating)
    Implements cBDRS_CSAS606_SICompServRating


    ''' <summary>
    ''' A RequestName of Nothing is forwarded as Nothing. This wrapper treats it no differently from
    ''' an empty string and leaves both cases to the wrapped object.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompServRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompServRating.GetCapacityParam

        ' Item goes through unchanged. An Item outside what the wrapped object accepts is
        ' reported, if at all, only through the status code it returns.
        cBDRS_CSAS606_SICompServRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is ByVal, so a caller passing a variable keeps its value whatever the wrapped object
    ''' does with its copy.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompServRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompServRating.SetCapacityParam

        ' The result is assigned on the only path through the method. If the inner call throws, no
        ' result is returned at all, not even a default 0.
        cBDRS_CSAS606_SICompServRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' A version such as 1.5 reaches cWrapper exactly as 1.5; no rounding happens here.
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CSAS606_SICompStr
    Inherits cWrapper(Of cBDRS_CSAS606_SICompStr)
    Implements cBDRS_CSAS606_SICompStr


    ''' <summary>
    ''' The inner call is the only work done, so the cost and side effects of a read are entirely
    ''' those of the wrapped object's getter.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompStr.GetCapacityParam

        ' Suppose the caller's variable holds 12.5 and a failing code comes back. The caller may
        ' still see 12.5, because nothing here clears Value before or after the call.
        cBDRS_CSAS606_SICompStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Changing Value to ByRef here would break the match with the interface member, and the
    ''' Implements clause would no longer compile.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompStr.SetCapacityParam

        ' The status code is passed back as received. This wrapper does not log, retry or
        ' translate it.
        cBDRS_CSAS606_SICompStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' This class declares no field, so nothing beyond what cWrapper keeps is set up here.
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only, read and write.
''' </summary>
Friend Class wBDRS_CSAS606_SICompStrRating
    Inherits cWrapper(Of cBDRS_CSAS606_SICompStrRating)
    Implements cBDRS_CSAS606_SICompStrRating


    ''' <summary>
    ''' Item is an Integer on both the getter and the setter, so the same whole number addresses an
    ''' entry in both directions.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompStrRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CSAS606_SICompStrRating.GetCapacityParam

        ' Apart from the status code, the getter's only output is the ByRef Value; no other
        ' parameter is ByRef.
        cBDRS_CSAS606_SICompStrRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' An Integer 4 passed as Value widens to 4.0 at the call site; inside this method it is
    ''' already a Double.
    ''' </summary>
    Private Function cBDRS_CSAS606_SICompStrRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CSAS606_SICompStrRating.SetCapacityParam

        cBDRS_CSAS606_SICompStrRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A call that swaps objInner and version can still compile under Option Strict Off, since
    ''' Double widens to Object and Object narrows to Double implicitly. The mistake would surface
    ''' only at run time.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CANCSA_S6_06_SteelUCompConstructibility
    Inherits cWrapper(Of cBDRS_CANCSA_S6_06_SteelUCompConstructibility)
    Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibility


    ''' <summary>
    ''' RequestName and Item together identify the parameter, and both are passed on as received.
    ''' Any failure to find it is reported only by the inner code.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompConstructibility_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibility.GetCapacityParam

        ' The number reaches the caller only through the ByRef Value; the function result carries
        ' the status, not the number.
        cBDRS_CANCSA_S6_06_SteelUCompConstructibility_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Negative numbers and zero are forwarded without a range check. Whether to accept them is up
    ''' to the wrapped object.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompConstructibility_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibility.SetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompConstructibility_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' Construction is pure delegation, so any change to how wrappers are initialised is made
        ' in cWrapper, not in each class here.
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Carries demand members as well as capacity members, like wBDRS_CSAS606_SICompCnstNS. The two
''' String name arguments must stay in the interface's order.
''' </summary>
Friend Class wBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd
    Inherits cWrapper(Of cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd)
    Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd


    ''' <summary>
    ''' The capacity getter has no DemandName, so a capacity value is addressed by RequestName and
    ''' Item alone.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd.GetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Both names and Item pass through as given, and Value is ByRef so the inner result reaches
    ''' the caller.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd.GetDemandParam

        ' A call with RequestName "R", DemandName "D" and Item 2 reaches the wrapped object as
        ' exactly ("R", "D", 2, Value), where Value is the caller's own variable.
        cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is ByVal, so a capacity write returns nothing to the caller except the status code.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd.SetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The demand setter returns only the inner status code and writes nothing back.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd.SetDemandParam

        ' Under Option Strict Off, a caller passing Item as 1.5 has it rounded to 2 before this
        ' method runs, so the demand entry addressed is 2.
        cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd_SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' Demand wrappers are built exactly like capacity-only ones, with two arguments forwarded to
    ''' cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CANCSA_S6_06_SteelUCompService
    Inherits cWrapper(Of cBDRS_CANCSA_S6_06_SteelUCompService)
    Implements cBDRS_CANCSA_S6_06_SteelUCompService


    ''' <summary>
    ''' A RequestName the wrapped object does not recognise still reaches it; only its status code
    ''' tells the caller.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompService_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompService.GetCapacityParam

        ' The function result is exactly the inner Integer. A code of 0, or any other value, means
        ' here what it means to the wrapped object.
        cBDRS_CANCSA_S6_06_SteelUCompService_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The caller's Double is copied into Value, so later changes to the caller's variable do not
    ''' affect what was sent.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompService_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompService.SetCapacityParam

        ' No state is kept, so calling the setter twice with the same arguments forwards both
        ' calls. Any deduplication is left to the wrapped object.
        cBDRS_CANCSA_S6_06_SteelUCompService_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only, read and write.
''' </summary>
Friend Class wBDRS_CANCSA_S6_06_SteelUCompServiceRating
    Inherits cWrapper(Of cBDRS_CANCSA_S6_06_SteelUCompServiceRating)
    Implements cBDRS_CANCSA_S6_06_SteelUCompServiceRating


    ''' <summary>
    ''' Item cannot arrive here outside the Integer range. Under Option Strict Off, a Double such as
    ''' 3E9 throws OverflowException at the caller's implicit conversion, before this method runs.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompServiceRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompServiceRating.GetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompServiceRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Changing Value from Double to Single would break the Implements match, which needs identical
    ''' parameter types.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompServiceRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompServiceRating.SetCapacityParam

        ' The inner code comes back untranslated, so the caller must read it by the wrapped
        ' object's own convention.
        cBDRS_CANCSA_S6_06_SteelUCompServiceRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CANCSA_S6_06_SteelUCompStrength
    Inherits cWrapper(Of cBDRS_CANCSA_S6_06_SteelUCompStrength)
    Implements cBDRS_CANCSA_S6_06_SteelUCompStrength


    ''' <summary>
    ''' Renaming this method leaves callers untouched, because they bind to the interface member
    ''' named in the Implements clause.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompStrength_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompStrength.GetCapacityParam

        ' If the inner call throws partway, whether Value was already written depends on the
        ' wrapped object. This method rolls nothing back.
        cBDRS_CANCSA_S6_06_SteelUCompStrength_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The setter writes nothing back and keeps nothing, so its only effect is the inner call and
    ''' its return code.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompStrength_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompStrength.SetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompStrength_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The constructor takes the same two arguments as every other class here.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CANCSA_S6_06_SteelUCompStrengthRating
    Inherits cWrapper(Of cBDRS_CANCSA_S6_06_SteelUCompStrengthRating)
    Implements cBDRS_CANCSA_S6_06_SteelUCompStrengthRating


    ''' <summary>
    ''' A zero or negative Item is forwarded too; only the wrapped object decides whether it names a
    ''' valid entry.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompStrengthRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompStrengthRating.GetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompStrengthRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is a Double copy, so passing a literal such as 0.75 is handled the same as passing a
    ''' variable.
    ''' </summary>
    Private Function cBDRS_CANCSA_S6_06_SteelUCompStrengthRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSA_S6_06_SteelUCompStrengthRating.SetCapacityParam

        cBDRS_CANCSA_S6_06_SteelUCompStrengthRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Nothing in this constructor depends on version, which goes to cWrapper untouched.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Capacity and demand members, all numeric, read and write.
''' </summary>
Friend Class wBDRS_CJ_D62_04_CBoxCrkPrin
    Inherits cWrapper(Of cBDRS_CJ_D62_04_CBoxCrkPrin)
    Implements cBDRS_CJ_D62_04_CBoxCrkPrin


    ''' <summary>
    ''' The capacity getter ignores demand names entirely; DemandName appears only on the demand
    ''' members below.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxCrkPrin_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxCrkPrin.GetCapacityParam

        cBDRS_CJ_D62_04_CBoxCrkPrin_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The DemandName argument sits between RequestName and Item; a swap with RequestName would
    ''' still compile, since both are String.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxCrkPrin_GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxCrkPrin.GetDemandParam

        ' Item and Value keep their positions after the two names, matching the interface member
        ' exactly.
        cBDRS_CJ_D62_04_CBoxCrkPrin_GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is ByVal, so this write cannot alter the caller's Double.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxCrkPrin_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxCrkPrin.SetCapacityParam

        cBDRS_CJ_D62_04_CBoxCrkPrin_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The demand setter repeats GetDemandParam's first three parameters. A get and a set with the
    ''' same RequestName, DemandName and Item hand the wrapped object the same three keys in the
    ''' same positions.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxCrkPrin_SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxCrkPrin.SetDemandParam

        ' An exception from the inner demand setter reaches the caller unchanged.
        cBDRS_CJ_D62_04_CBoxCrkPrin_SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CJ_D62_04_CBoxCrkWth
    Inherits cWrapper(Of cBDRS_CJ_D62_04_CBoxCrkWth)
    Implements cBDRS_CJ_D62_04_CBoxCrkWth


    ''' <summary>
    ''' A RequestName with leading or trailing spaces is forwarded with them, since no trimming
    ''' happens here.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxCrkWth_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxCrkWth.GetCapacityParam

        ' The caller's Value changes only if the inner getter writes it.
        cBDRS_CJ_D62_04_CBoxCrkWth_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A NaN Value is passed on as NaN; the wrapper makes no numeric checks.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxCrkWth_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxCrkWth.SetCapacityParam

        cBDRS_CJ_D62_04_CBoxCrkWth_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Capacity and demand members, all numeric.
''' </summary>
Friend Class wBDRS_CJ_D62_04_CBoxFlex
    Inherits cWrapper(Of cBDRS_CJ_D62_04_CBoxFlex)
    Implements cBDRS_CJ_D62_04_CBoxFlex


    ''' <summary>
    ''' RequestName and Item go to the inner call in the order they arrive, which matches its
    ''' parameter order.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxFlex.GetCapacityParam

        ' No exception handling surrounds this call, so an inner failure reaches the caller as an
        ' exception, not as a code.
        cBDRS_CJ_D62_04_CBoxFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A caller reading names "M" and "V" at Item 1 gets whatever the wrapped object writes into
    ''' Value for that triple, with its status code as the result.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxFlex_GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxFlex.GetDemandParam

        cBDRS_CJ_D62_04_CBoxFlex_GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' The capacity setter takes no DemandName, so it cannot target a demand entry.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxFlex.SetCapacityParam

        cBDRS_CJ_D62_04_CBoxFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Under Option Strict Off, a caller may pass Item as a Double. A value of 4.5 rounds to the
    ''' even neighbour 4 before this method runs.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxFlex_SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxFlex.SetDemandParam

        cBDRS_CJ_D62_04_CBoxFlex_SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    ''' <summary>
    ''' Construction matches the other demand wrappers: objInner and version go to cWrapper
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Capacity and demand members, all numeric, with the same argument order as the other demand
''' wrappers.
''' </summary>
Friend Class wBDRS_CJ_D62_04_CBoxPrin
    Inherits cWrapper(Of cBDRS_CJ_D62_04_CBoxPrin)
    Implements cBDRS_CJ_D62_04_CBoxPrin


    ''' <summary>
    ''' Here too a capacity value is addressed by RequestName and Item alone; DemandName belongs
    ''' only to the demand members.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxPrin_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxPrin.GetCapacityParam

        cBDRS_CJ_D62_04_CBoxPrin_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_CJ_D62_04_CBoxPrin_GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxPrin.GetDemandParam

        cBDRS_CJ_D62_04_CBoxPrin_GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    Private Function cBDRS_CJ_D62_04_CBoxPrin_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxPrin.SetCapacityParam

        cBDRS_CJ_D62_04_CBoxPrin_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is ByVal on this demand setter but ByRef on the demand getter. Swapping either mode
    ''' would break its Implements match.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxPrin_SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxPrin.SetDemandParam

        cBDRS_CJ_D62_04_CBoxPrin_SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric and string capacity parameters with no demand members, the same member set as
''' wBDRS_CANCSAS606_PCCompShrRating.
''' </summary>
Friend Class wBDRS_CJ_D62_04_CBoxShear
    Inherits cWrapper(Of cBDRS_CJ_D62_04_CBoxShear)
    Implements cBDRS_CJ_D62_04_CBoxShear


    ''' <summary>
    ''' The Double and String getters take the same RequestName and Item; the caller picks a member
    ''' by the type of value wanted. The wrapper converts nothing between the two.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxShear_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxShear.GetCapacityParam

        cBDRS_CJ_D62_04_CBoxShear_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is ByRef, so the text the wrapped object writes is what the caller gets.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxShear_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CJ_D62_04_CBoxShear.GetCapacityParamString

        cBDRS_CJ_D62_04_CBoxShear_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)

    End Function

    Private Function cBDRS_CJ_D62_04_CBoxShear_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxShear.SetCapacityParam

        cBDRS_CJ_D62_04_CBoxShear_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A String Value of Nothing is forwarded as Nothing, and an empty string as an empty string.
    ''' The wrapper never substitutes one for the other.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxShear_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CJ_D62_04_CBoxShear.SetCapacityParamString

        cBDRS_CJ_D62_04_CBoxShear_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_CJ_D62_04_CBoxTdnStr
    Inherits cWrapper(Of cBDRS_CJ_D62_04_CBoxTdnStr)
    Implements cBDRS_CJ_D62_04_CBoxTdnStr


    ''' <summary>
    ''' Item is forwarded without a bounds check, so reporting an out-of-range index is left to the
    ''' wrapped object.
    ''' </summary>
    Private Function cBDRS_CJ_D62_04_CBoxTdnStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxTdnStr.GetCapacityParam

        cBDRS_CJ_D62_04_CBoxTdnStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_CJ_D62_04_CBoxTdnStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CJ_D62_04_CBoxTdnStr.SetCapacityParam

        ' Only the inner status code comes back; Value is ByVal and the caller's copy is
        ' unchanged.
        cBDRS_CJ_D62_04_CBoxTdnStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_CBox2Crack
    Inherits cWrapper(Of cBDRS_EUROCODE_CBox2Crack)
    Implements cBDRS_EUROCODE_CBox2Crack


    ''' <summary>
    ''' Value stays as the caller passed it unless the inner call writes it.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Crack_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Crack.GetCapacityParam

        cBDRS_EUROCODE_CBox2Crack_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBox2Crack_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Crack.SetCapacityParam

        cBDRS_EUROCODE_CBox2Crack_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_CBox2Flex
    Inherits cWrapper(Of cBDRS_EUROCODE_CBox2Flex)
    Implements cBDRS_EUROCODE_CBox2Flex


    ''' <summary>
    ''' Under Option Strict Off, a caller's Double Item of 0.5 rounds to 0, the even neighbour,
    ''' before it arrives here.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Flex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Flex.GetCapacityParam

        cBDRS_EUROCODE_CBox2Flex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBox2Flex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Flex.SetCapacityParam

        ' An inner exception passes through this line, and no status code is produced.
        cBDRS_EUROCODE_CBox2Flex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric and string capacity parameters with no demand members.
''' </summary>
Friend Class wBDRS_EUROCODE_CBox2Shr
    Inherits cWrapper(Of cBDRS_EUROCODE_CBox2Shr)
    Implements cBDRS_EUROCODE_CBox2Shr


    ''' <summary>
    ''' Numeric reads use this member and text reads use GetCapacityParamString. The two share
    ''' RequestName and Item but differ in the type of Value.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Shr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Shr.GetCapacityParam

        cBDRS_EUROCODE_CBox2Shr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The string getter returns the inner status code unchanged, and the text comes back through
    ''' the ByRef Value.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Shr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_EUROCODE_CBox2Shr.GetCapacityParamString

        cBDRS_EUROCODE_CBox2Shr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBox2Shr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Shr.SetCapacityParam

        cBDRS_EUROCODE_CBox2Shr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Value is a ByVal String, so the inner call cannot rebind the caller's variable to another
    ''' string.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Shr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_EUROCODE_CBox2Shr.SetCapacityParamString

        cBDRS_EUROCODE_CBox2Shr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_CBox2Str
    Inherits cWrapper(Of cBDRS_EUROCODE_CBox2Str)
    Implements cBDRS_EUROCODE_CBox2Str


    ''' <summary>
    ''' RequestName reaches the wrapped object with its case and spacing unchanged.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Str_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Str.GetCapacityParam

        cBDRS_EUROCODE_CBox2Str_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A caller's Integer Value such as 10 widens to 10.0 before this method runs.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBox2Str_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBox2Str.SetCapacityParam

        cBDRS_EUROCODE_CBox2Str_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_CBoxCrack
    Inherits cWrapper(Of cBDRS_EUROCODE_CBoxCrack)
    Implements cBDRS_EUROCODE_CBoxCrack


    ''' <summary>
    ''' The status code is the function result, and Value is the only other output.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBoxCrack_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxCrack.GetCapacityParam

        cBDRS_EUROCODE_CBoxCrack_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBoxCrack_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxCrack.SetCapacityParam

        cBDRS_EUROCODE_CBoxCrack_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The class is Friend, which keeps construction inside the assembly even though New is Public.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_CBoxFlex
    Inherits cWrapper(Of cBDRS_EUROCODE_CBoxFlex)
    Implements cBDRS_EUROCODE_CBoxFlex


    ''' <summary>
    ''' Callers bind to the interface member in the Implements clause, so renaming this Private
    ''' method does not affect them.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBoxFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxFlex.GetCapacityParam

        cBDRS_EUROCODE_CBoxFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' A NaN or infinite Value is forwarded like any other Double.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBoxFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxFlex.SetCapacityParam

        cBDRS_EUROCODE_CBoxFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric and string capacity parameters with no demand members.
''' </summary>
Friend Class wBDRS_EUROCODE_CBoxShr
    Inherits cWrapper(Of cBDRS_EUROCODE_CBoxShr)
    Implements cBDRS_EUROCODE_CBoxShr


    ''' <summary>
    ''' This class forwards both the Double and the String capacity members, each to the inner
    ''' member of the same name.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBoxShr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxShr.GetCapacityParam

        cBDRS_EUROCODE_CBoxShr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBoxShr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_EUROCODE_CBoxShr.GetCapacityParamString

        cBDRS_EUROCODE_CBoxShr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBoxShr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxShr.SetCapacityParam

        cBDRS_EUROCODE_CBoxShr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' An empty String Value is forwarded as empty; the wrapper adds no default text.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBoxShr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_EUROCODE_CBoxShr.SetCapacityParamString

        cBDRS_EUROCODE_CBoxShr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_CBoxStr
    Inherits cWrapper(Of cBDRS_EUROCODE_CBoxStr)
    Implements cBDRS_EUROCODE_CBoxStr


    ''' <summary>
    ''' Under Option Strict Off, an Item beyond the Integer range, such as a Double of 3E9, fails
    ''' with OverflowException at the caller's conversion before this method is reached.
    ''' </summary>
    Private Function cBDRS_EUROCODE_CBoxStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxStr.GetCapacityParam

        cBDRS_EUROCODE_CBoxStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_CBoxStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_CBoxStr.SetCapacityParam

        cBDRS_EUROCODE_CBoxStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' The base constructor call is the only statement, and the language requires it to come first.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSlabCrack
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSlabCrack)
    Implements cBDRS_EUROCODE_ConcSlabCrack


    ''' <summary>
    ''' A failing status from the inner getter is returned as is, and Value keeps whatever the inner
    ''' call left in it.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSlabCrack_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabCrack.GetCapacityParam

        cBDRS_EUROCODE_ConcSlabCrack_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSlabCrack_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabCrack.SetCapacityParam

        ' With no handler here, an exception from the inner setter reaches the caller unchanged.
        cBDRS_EUROCODE_ConcSlabCrack_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSlabFlex
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSlabFlex)
    Implements cBDRS_EUROCODE_ConcSlabFlex


    ''' <summary>
    ''' Callers reach this Private method only through the interface member GetCapacityParam.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSlabFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabFlex.GetCapacityParam

        cBDRS_EUROCODE_ConcSlabFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSlabFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabFlex.SetCapacityParam

        cBDRS_EUROCODE_ConcSlabFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Both arguments pass to cWrapper unchanged and in order.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric and string capacity parameters with no demand members.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSlabShr
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSlabShr)
    Implements cBDRS_EUROCODE_ConcSlabShr


    ''' <summary>
    ''' Asking for a text parameter's name through this Double member is still forwarded; only the
    ''' inner status code tells whether the request applies.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSlabShr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabShr.GetCapacityParam

        cBDRS_EUROCODE_ConcSlabShr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSlabShr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_EUROCODE_ConcSlabShr.GetCapacityParamString

        cBDRS_EUROCODE_ConcSlabShr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSlabShr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabShr.SetCapacityParam

        cBDRS_EUROCODE_ConcSlabShr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' Changing Value from ByVal to ByRef would break the match with the interface member, and the
    ''' Implements clause would stop compiling.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSlabShr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_EUROCODE_ConcSlabShr.SetCapacityParamString

        cBDRS_EUROCODE_ConcSlabShr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSlabStr
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSlabStr)
    Implements cBDRS_EUROCODE_ConcSlabStr


    ''' <summary>
    ''' Negative or zero Item values are forwarded unchanged.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSlabStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabStr.GetCapacityParam

        cBDRS_EUROCODE_ConcSlabStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSlabStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSlabStr.SetCapacityParam

        cBDRS_EUROCODE_ConcSlabStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    ''' <summary>
    ''' version is not read here; it goes to cWrapper as passed.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSolidCrack
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSolidCrack)
    Implements cBDRS_EUROCODE_ConcSolidCrack


    ''' <summary>
    ''' Value is not cleared before the call, so after a failing code the caller may still see its
    ''' own earlier number.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSolidCrack_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidCrack.GetCapacityParam

        cBDRS_EUROCODE_ConcSolidCrack_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSolidCrack_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidCrack.SetCapacityParam

        ' The inner code is returned unchanged, with no logging or retry.
        cBDRS_EUROCODE_ConcSolidCrack_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Numeric capacity parameters only, read and write.
''' </summary>
Friend Class wBDRS_EUROCODE_ConcSolidFlex
    Inherits cWrapper(Of cBDRS_EUROCODE_ConcSolidFlex)
    Implements cBDRS_EUROCODE_ConcSolidFlex


    ''' <summary>
    ''' RequestName and Item go to the inner getter in the order received.
    ''' </summary>
    Private Function cBDRS_EUROCODE_ConcSolidFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidFlex.GetCapacityParam

        cBDRS_EUROCODE_ConcSolidFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)

    End Function

    Private Function cBDRS_EUROCODE_ConcSolidFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_EUROCODE_ConcSolidFlex.SetCapacityParam

        ' Value is a Double copy, so the caller's variable is unchanged by the write.
        cBDRS_EUROCODE_ConcSolidFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)

    End Function

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        ' As in each wrapper here, construction is a single call to cWrapper with both arguments.
        MyBase.New(objInner, version)
    End Sub
End Class
