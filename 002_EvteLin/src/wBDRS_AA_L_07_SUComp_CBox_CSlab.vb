' Gives each cBDRS_AA_L_07 interface a class that relays its calls to ObjInner, keeping the
' argument order and returning the inner Integer result untouched. Every class inherits cWrapper
' with its own interface as the type argument, implements that interface with Private methods, and
' passes the constructor's inner object and version to the base. The SUComp classes and most CBox
' and CSlab classes carry only the numeric GetCapacityParam and SetCapacityParam pair, while
' CBox2Shear, CBoxShear and CSlabShear add string forms. These classes store nothing, so any
' ordering between setting and reading parameters is up to the inner object.
Option Strict Off
Option Explicit On
''' <summary>
''' Relays cBDRS_AA_L_07_SUCompFatig calls. Callers must hold it as that interface to reach its
''' Private members.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompFatig
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompFatig)
    Implements cBDRS_AA_L_07_SUCompFatig
    ''' <summary>
    ''' Value is shared with the caller through ByRef, so the inner call's write is what the caller
    ''' sees. The Integer return is a separate value passed back as is.
    ''' </summary>
    Private Function cBDRS_AA_L_07_SUCompFatig_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompFatig.GetCapacityParam
        cBDRS_AA_L_07_SUCompFatig_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_SUCompFatig_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompFatig.SetCapacityParam
        ' RequestName is not trimmed or case-folded here, so whatever matching the inner object
        ' does applies to the exact text passed.
        cBDRS_AA_L_07_SUCompFatig_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        ' The base constructor runs before anything else, as VB requires, and the class adds
        ' nothing after it.
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_SUCompServ. It has the same shape as wBDRS_AA_L_07_SUCompFatig but is a
''' distinct type, so each interface needs its own wrapper.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompServ
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompServ)
    Implements cBDRS_AA_L_07_SUCompServ
    Private Function cBDRS_AA_L_07_SUCompServ_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompServ.GetCapacityParam
        ' Item goes on by value and is neither bounded nor shifted, so an index of 0 reaches the
        ' inner call as 0.
        cBDRS_AA_L_07_SUCompServ_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_SUCompServ_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompServ.SetCapacityParam
        ' An exception from the inner write is not caught here and reaches the caller with no
        ' return value.
        cBDRS_AA_L_07_SUCompServ_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_SUCompServRt, with the same numeric pair as SUCompServ.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompServRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompServRt)
    Implements cBDRS_AA_L_07_SUCompServRt
    Private Function cBDRS_AA_L_07_SUCompServRt_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompServRt.GetCapacityParam
        ' A Double read: if the inner call does not assign Value, the caller keeps the value it
        ' passed in.
        cBDRS_AA_L_07_SUCompServRt_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_SUCompServRt_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompServRt.SetCapacityParam
        cBDRS_AA_L_07_SUCompServRt_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_SUCompStr.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompStr
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompStr)
    Implements cBDRS_AA_L_07_SUCompStr
    Private Function cBDRS_AA_L_07_SUCompStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompStr.GetCapacityParam
        ' The argument order RequestName, Item, Value must match the inner method, because
        ' positional arguments are matched by place, not by name.
        cBDRS_AA_L_07_SUCompStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_SUCompStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompStr.SetCapacityParam
        cBDRS_AA_L_07_SUCompStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_SUCompStrRt. Like SUCompServRt, the other Rt class in this file, it exposes
''' nothing beyond the numeric pair.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompStrRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompStrRt)
    Implements cBDRS_AA_L_07_SUCompStrRt
    Private Function cBDRS_AA_L_07_SUCompStrRt_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompStrRt.GetCapacityParam
        cBDRS_AA_L_07_SUCompStrRt_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_SUCompStrRt_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompStrRt.SetCapacityParam
        ' The wrapper keeps no copy of the value written, so a later GetCapacityParam returns
        ' whatever the inner object reports, not this argument.
        cBDRS_AA_L_07_SUCompStrRt_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBox2Flex, the first of the CBox classes, each of which is bound to its own
''' interface.
''' </summary>
Friend Class wBDRS_AA_L_07_CBox2Flex
    Inherits cWrapper(Of cBDRS_AA_L_07_CBox2Flex)
    Implements cBDRS_AA_L_07_CBox2Flex
    Private Function cBDRS_AA_L_07_CBox2Flex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2Flex.GetCapacityParam
        cBDRS_AA_L_07_CBox2Flex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBox2Flex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2Flex.SetCapacityParam
        ' Implicit narrowing of the inner result to Integer is allowed because Option Strict is
        ' Off for this file.
        cBDRS_AA_L_07_CBox2Flex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBox2Shear with four members: numeric and string reads and writes, each
''' going to a separate inner call.
''' </summary>
Friend Class wBDRS_AA_L_07_CBox2Shear
    Inherits cWrapper(Of cBDRS_AA_L_07_CBox2Shear)
    Implements cBDRS_AA_L_07_CBox2Shear
    Private Function cBDRS_AA_L_07_CBox2Shear_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2Shear.GetCapacityParam
        cBDRS_AA_L_07_CBox2Shear_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Text read: Value is a ByRef String, so a string written by the inner call replaces the
    ''' caller's, and an unassigned Value stays as the caller left it.
    ''' </summary>
    Private Function cBDRS_AA_L_07_CBox2Shear_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CBox2Shear.GetCapacityParamString
        cBDRS_AA_L_07_CBox2Shear_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBox2Shear_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2Shear.SetCapacityParam
        cBDRS_AA_L_07_CBox2Shear_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' RequestName and Value are both strings passed by position, so this order matters: the
    ''' compiler would not catch a swap.
    ''' </summary>
    Private Function cBDRS_AA_L_07_CBox2Shear_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_AA_L_07_CBox2Shear.SetCapacityParamString
        cBDRS_AA_L_07_CBox2Shear_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBox2Stress; numeric members only.
''' </summary>
Friend Class wBDRS_AA_L_07_CBox2Stress
    Inherits cWrapper(Of cBDRS_AA_L_07_CBox2Stress)
    Implements cBDRS_AA_L_07_CBox2Stress
    Private Function cBDRS_AA_L_07_CBox2Stress_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2Stress.GetCapacityParam
        cBDRS_AA_L_07_CBox2Stress_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBox2Stress_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2Stress.SetCapacityParam
        cBDRS_AA_L_07_CBox2Stress_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBoxFlex, the counterpart of wBDRS_AA_L_07_CBox2Flex for its own interface.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxFlex
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxFlex)
    Implements cBDRS_AA_L_07_CBoxFlex
    Private Function cBDRS_AA_L_07_CBoxFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxFlex.GetCapacityParam
        cBDRS_AA_L_07_CBoxFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxFlex.SetCapacityParam
        cBDRS_AA_L_07_CBoxFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBoxPrin, the only Prin class in the file, with the usual numeric pair.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxPrin
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxPrin)
    Implements cBDRS_AA_L_07_CBoxPrin
    Private Function cBDRS_AA_L_07_CBoxPrin_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxPrin.GetCapacityParam
        cBDRS_AA_L_07_CBoxPrin_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxPrin_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxPrin.SetCapacityParam
        ' The Implements clause names the interface member. Renaming this Private method changes
        ' nothing for callers, but renaming the interface member breaks this line.
        cBDRS_AA_L_07_CBoxPrin_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBoxShear with numeric and string members.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxShear
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxShear)
    Implements cBDRS_AA_L_07_CBoxShear
    Private Function cBDRS_AA_L_07_CBoxShear_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxShear.GetCapacityParam
        cBDRS_AA_L_07_CBoxShear_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxShear_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CBoxShear.GetCapacityParamString
        cBDRS_AA_L_07_CBoxShear_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxShear_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxShear.SetCapacityParam
        cBDRS_AA_L_07_CBoxShear_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxShear_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_AA_L_07_CBoxShear.SetCapacityParamString
        cBDRS_AA_L_07_CBoxShear_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBoxStress.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxStress
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxStress)
    Implements cBDRS_AA_L_07_CBoxStress
    Private Function cBDRS_AA_L_07_CBoxStress_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxStress.GetCapacityParam
        cBDRS_AA_L_07_CBoxStress_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxStress_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxStress.SetCapacityParam
        cBDRS_AA_L_07_CBoxStress_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CBoxTendon, the only Tendon class here, which still has just the numeric
''' pair.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxTendon
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxTendon)
    Implements cBDRS_AA_L_07_CBoxTendon
    Private Function cBDRS_AA_L_07_CBoxTendon_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxTendon.GetCapacityParam
        cBDRS_AA_L_07_CBoxTendon_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CBoxTendon_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxTendon.SetCapacityParam
        ' No validation sits between the caller and the inner write, so a NaN or infinite Double
        ' reaches the inner call unchanged.
        cBDRS_AA_L_07_CBoxTendon_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CSlabFlex; the CSlab classes follow the same pattern as the CBox ones.
''' </summary>
Friend Class wBDRS_AA_L_07_CSlabFlex
    Inherits cWrapper(Of cBDRS_AA_L_07_CSlabFlex)
    Implements cBDRS_AA_L_07_CSlabFlex
    Private Function cBDRS_AA_L_07_CSlabFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabFlex.GetCapacityParam
        cBDRS_AA_L_07_CSlabFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CSlabFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabFlex.SetCapacityParam
        cBDRS_AA_L_07_CSlabFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CSlabShear with four members, as each Shear class in this file does.
''' </summary>
Friend Class wBDRS_AA_L_07_CSlabShear
    Inherits cWrapper(Of cBDRS_AA_L_07_CSlabShear)
    Implements cBDRS_AA_L_07_CSlabShear
    Private Function cBDRS_AA_L_07_CSlabShear_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabShear.GetCapacityParam
        cBDRS_AA_L_07_CSlabShear_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CSlabShear_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CSlabShear.GetCapacityParamString
        cBDRS_AA_L_07_CSlabShear_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CSlabShear_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabShear.SetCapacityParam
        cBDRS_AA_L_07_CSlabShear_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CSlabShear_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_AA_L_07_CSlabShear.SetCapacityParamString
        ' Forwards a string write; Nothing or an empty string is passed on, not replaced.
        cBDRS_AA_L_07_CSlabShear_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Relays cBDRS_AA_L_07_CSlabStress; numeric members only.
''' </summary>
Friend Class wBDRS_AA_L_07_CSlabStress
    Inherits cWrapper(Of cBDRS_AA_L_07_CSlabStress)
    Implements cBDRS_AA_L_07_CSlabStress
    Private Function cBDRS_AA_L_07_CSlabStress_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabStress.GetCapacityParam
        cBDRS_AA_L_07_CSlabStress_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_AA_L_07_CSlabStress_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabStress.SetCapacityParam
        cBDRS_AA_L_07_CSlabStress_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        ' The constructor signature (Object, Double) matches every wrapper in the file, so callers
        ' can create any of them the same way.
        MyBase.New(innerObject, version)
    End Sub
End Class
