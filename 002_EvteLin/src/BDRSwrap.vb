' Gives each cBDRS_CANCSAS606 interface a class that answers its calls by passing them to
' ObjInner. Each class names the same interface as its cWrapper type argument and as the type it
' implements, and its constructor only hands the inner object and version to cWrapper. A call runs
' from the caller to the interface method to the ObjInner method of the same name, with arguments
' in the same order and the Integer result returned as is. The classes keep no fields, so they
' impose no order between Get and Set calls. Option Strict Off lets the compiler accept late-bound
' calls and implicit narrowing conversions in this file, while Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On
''' <summary>
''' Serves cBDRS_CANCSAS606_CBox2Flex by forwarding its numeric GetCapacityParam and
''' SetCapacityParam to ObjInner. The interface appears both as the cWrapper type argument and in
''' Implements, so replacing it means changing both lines.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBox2Flex
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBox2Flex)
    Implements cBDRS_CANCSAS606_CBox2Flex
    ''' <summary>
    ''' Private, so callers reach it only through a cBDRS_CANCSAS606_CBox2Flex reference. The
    ''' Implements clause, not the method name, binds it to GetCapacityParam, so the name can change
    ''' without affecting callers.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBox2Flex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2Flex.GetCapacityParam
        ' Value is ByRef and passed straight on, so what the inner call stores lands in the
        ' caller's variable. For example, a caller holding 0 reads 12.5 afterwards if the inner
        ' call writes 12.5. The Integer result comes back unchanged.
        cBDRS_CANCSAS606_CBox2Flex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Value is ByVal here, so anything the inner call does to its own copy never reaches the
    ''' caller.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBox2Flex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2Flex.SetCapacityParam
        ' There is no Try block, so an exception raised by the inner call goes straight to the
        ' caller and no result is assigned.
        cBDRS_CANCSAS606_CBox2Flex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' innerObject is typed Object, so any object compiles here; the class itself checks nothing
    ''' about it.
    ''' </summary>
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        ' VB requires MyBase.New as the first constructor statement, so cWrapper is initialised
        ' before any forwarding method can be called.
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Has the same two forwarders as wBDRS_CANCSAS606_CBox2Flex, but is bound to
''' cBDRS_CANCSAS606_CBox2FlexRating. An instance implements only this interface, so it cannot stand
''' in where the other is expected.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBox2FlexRating
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBox2FlexRating)
    Implements cBDRS_CANCSAS606_CBox2FlexRating
    ''' <summary>
    ''' RequestName and Item go on with no check for Nothing, an empty string or a negative index;
    ''' the inner call decides how such input is treated.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBox2FlexRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2FlexRating.GetCapacityParam
        cBDRS_CANCSAS606_CBox2FlexRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBox2FlexRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2FlexRating.SetCapacityParam
        ' The result is assigned to the function name, and End Function returns it; if the inner
        ' call throws, the function returns no value at all.
        cBDRS_CANCSAS606_CBox2FlexRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' version is handed to cWrapper unchanged; no code in this class reads it.
    ''' </summary>
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Serves cBDRS_CANCSAS606_CBox2Shr, whose interface adds string get and set members beside the
''' numeric pair, so this class has four forwarders. Leaving any interface member without one stops
''' the build.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBox2Shr
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBox2Shr)
    Implements cBDRS_CANCSAS606_CBox2Shr
    Private Function cBDRS_CANCSAS606_CBox2Shr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2Shr.GetCapacityParam
        cBDRS_CANCSAS606_CBox2Shr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' String form of the read: Value is a ByRef String, so text written by the inner call reaches
    ''' the caller's variable.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBox2Shr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CANCSAS606_CBox2Shr.GetCapacityParamString
        cBDRS_CANCSAS606_CBox2Shr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBox2Shr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2Shr.SetCapacityParam
        cBDRS_CANCSAS606_CBox2Shr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' RequestName and Value are both String and are passed by position, so swapping them would
    ''' still compile yet send the request name as the value.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBox2Shr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CANCSAS606_CBox2Shr.SetCapacityParamString
        ' Returns the inner call's Integer without reading it, so any meaning it carries is
        ' defined by the inner object.
        cBDRS_CANCSAS606_CBox2Shr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Four-member forwarder like wBDRS_CANCSAS606_CBox2Shr, bound to cBDRS_CANCSAS606_CBox2ShrRating.
''' A new member on that interface needs a matching Private forwarder here.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBox2ShrRating
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBox2ShrRating)
    Implements cBDRS_CANCSAS606_CBox2ShrRating
    Private Function cBDRS_CANCSAS606_CBox2ShrRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2ShrRating.GetCapacityParam
        cBDRS_CANCSAS606_CBox2ShrRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBox2ShrRating_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CANCSAS606_CBox2ShrRating.GetCapacityParamString
        ' Each call goes straight to ObjInner and the class keeps no cache, so two reads with the
        ' same RequestName and Item both reach the inner object.
        cBDRS_CANCSAS606_CBox2ShrRating_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBox2ShrRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2ShrRating.SetCapacityParam
        cBDRS_CANCSAS606_CBox2ShrRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Item is an Integer passed by value with no range applied, so any value, including 0 or a
    ''' negative, reaches the inner call.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBox2ShrRating_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CANCSAS606_CBox2ShrRating.SetCapacityParamString
        cBDRS_CANCSAS606_CBox2ShrRating_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Numeric-only forwarder for cBDRS_CANCSAS606_CBox2Str. Unlike the Shr classes it has no string
''' members, since the class compiles only if it covers every member of its interface.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBox2Str
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBox2Str)
    Implements cBDRS_CANCSAS606_CBox2Str
    Private Function cBDRS_CANCSAS606_CBox2Str_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2Str.GetCapacityParam
        ' Arguments keep the interface order RequestName, Item, Value, which the inner method must
        ' share because they are matched by position.
        cBDRS_CANCSAS606_CBox2Str_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBox2Str_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBox2Str.SetCapacityParam
        cBDRS_CANCSAS606_CBox2Str_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwarder for cBDRS_CANCSAS606_CBoxFlex, with the same numeric read and write pair as the CBox2
''' classes above.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBoxFlex
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBoxFlex)
    Implements cBDRS_CANCSAS606_CBoxFlex
    Private Function cBDRS_CANCSAS606_CBoxFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxFlex.GetCapacityParam
        cBDRS_CANCSAS606_CBoxFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxFlex.SetCapacityParam
        cBDRS_CANCSAS606_CBoxFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Binds cBDRS_CANCSAS606_CBoxFlexRating to ObjInner. It holds no fields, so it adds no ordering
''' rule between Get and Set calls.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBoxFlexRating
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBoxFlexRating)
    Implements cBDRS_CANCSAS606_CBoxFlexRating
    Private Function cBDRS_CANCSAS606_CBoxFlexRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxFlexRating.GetCapacityParam
        cBDRS_CANCSAS606_CBoxFlexRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxFlexRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxFlexRating.SetCapacityParam
        cBDRS_CANCSAS606_CBoxFlexRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Four-member forwarder for cBDRS_CANCSAS606_CBoxShr, covering numeric and string reads and
''' writes.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBoxShr
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBoxShr)
    Implements cBDRS_CANCSAS606_CBoxShr
    Private Function cBDRS_CANCSAS606_CBoxShr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxShr.GetCapacityParam
        cBDRS_CANCSAS606_CBoxShr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Value starts as whatever the caller passed, so if the inner call leaves it untouched, the
    ''' caller sees its own value again.
    ''' </summary>
    Private Function cBDRS_CANCSAS606_CBoxShr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CANCSAS606_CBoxShr.GetCapacityParamString
        cBDRS_CANCSAS606_CBoxShr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxShr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxShr.SetCapacityParam
        cBDRS_CANCSAS606_CBoxShr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxShr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CANCSAS606_CBoxShr.SetCapacityParamString
        cBDRS_CANCSAS606_CBoxShr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwarder for cBDRS_CANCSAS606_CBoxShrRating; its four members map one to one onto ObjInner
''' calls of the same names.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBoxShrRating
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBoxShrRating)
    Implements cBDRS_CANCSAS606_CBoxShrRating
    Private Function cBDRS_CANCSAS606_CBoxShrRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxShrRating.GetCapacityParam
        cBDRS_CANCSAS606_CBoxShrRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxShrRating_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CANCSAS606_CBoxShrRating.GetCapacityParamString
        cBDRS_CANCSAS606_CBoxShrRating_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxShrRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxShrRating.SetCapacityParam
        cBDRS_CANCSAS606_CBoxShrRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxShrRating_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CANCSAS606_CBoxShrRating.SetCapacityParamString
        ' Under Option Strict Off, the compiler accepts an implicit narrowing conversion when this
        ' result is stored as Integer.
        cBDRS_CANCSAS606_CBoxShrRating_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Numeric-only forwarder for cBDRS_CANCSAS606_CBoxStr.
''' </summary>
Friend Class wBDRS_CANCSAS606_CBoxStr
    Inherits cWrapper(Of cBDRS_CANCSAS606_CBoxStr)
    Implements cBDRS_CANCSAS606_CBoxStr
    Private Function cBDRS_CANCSAS606_CBoxStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxStr.GetCapacityParam
        cBDRS_CANCSAS606_CBoxStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_CBoxStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_CBoxStr.SetCapacityParam
        cBDRS_CANCSAS606_CBoxStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwarder for cBDRS_CANCSAS606_PCCompFlex. Its constructor has the same (Object, Double)
''' signature as every wrapper in the file, so one creation pattern fits all of them.
''' </summary>
Friend Class wBDRS_CANCSAS606_PCCompFlex
    Inherits cWrapper(Of cBDRS_CANCSAS606_PCCompFlex)
    Implements cBDRS_CANCSAS606_PCCompFlex
    Private Function cBDRS_CANCSAS606_PCCompFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompFlex.GetCapacityParam
        cBDRS_CANCSAS606_PCCompFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_PCCompFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompFlex.SetCapacityParam
        cBDRS_CANCSAS606_PCCompFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Binds cBDRS_CANCSAS606_PCCompFlexRating. Each Rating class in this file has exactly the members
''' of its plain counterpart.
''' </summary>
Friend Class wBDRS_CANCSAS606_PCCompFlexRating
    Inherits cWrapper(Of cBDRS_CANCSAS606_PCCompFlexRating)
    Implements cBDRS_CANCSAS606_PCCompFlexRating
    Private Function cBDRS_CANCSAS606_PCCompFlexRating_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompFlexRating.GetCapacityParam
        cBDRS_CANCSAS606_PCCompFlexRating_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_PCCompFlexRating_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompFlexRating.SetCapacityParam
        cBDRS_CANCSAS606_PCCompFlexRating_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Four-member forwarder for cBDRS_CANCSAS606_PCCompShr. Numeric and string members go to separate
''' inner calls, so this class converts nothing between the two forms.
''' </summary>
Friend Class wBDRS_CANCSAS606_PCCompShr
    Inherits cWrapper(Of cBDRS_CANCSAS606_PCCompShr)
    Implements cBDRS_CANCSAS606_PCCompShr
    Private Function cBDRS_CANCSAS606_PCCompShr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompShr.GetCapacityParam
        cBDRS_CANCSAS606_PCCompShr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_PCCompShr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_CANCSAS606_PCCompShr.GetCapacityParamString
        cBDRS_CANCSAS606_PCCompShr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_PCCompShr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_CANCSAS606_PCCompShr.SetCapacityParam
        cBDRS_CANCSAS606_PCCompShr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_CANCSAS606_PCCompShr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_CANCSAS606_PCCompShr.SetCapacityParamString
        ' Passes the string straight on; an empty string or Nothing is neither replaced nor
        ' rejected here.
        cBDRS_CANCSAS606_PCCompShr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        ' Hands both constructor arguments to cWrapper in their original order, innerObject first.
        MyBase.New(innerObject, version)
    End Sub
End Class
