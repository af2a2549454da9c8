' Gives each cBDRS_BS5400 interface a class that forwards its calls to ObjInner, argument for
' argument, and returns the inner Integer result as is. Every class carries the numeric capacity
' pair, PCCompShr adds string forms, and SICompCnstNS alone adds demand members that take a
' DemandName. Each class passes its constructor arguments to cWrapper and keeps no state of its
' own.
Option Strict Off
Option Explicit On
''' <summary>
''' Forwards the numeric capacity pair of cBDRS_BS5400_PCCompFlex.
''' </summary>
Friend Class wBDRS_BS5400_PCCompFlex
    Inherits cWrapper(Of cBDRS_BS5400_PCCompFlex)
    Implements cBDRS_BS5400_PCCompFlex
    Private Function cBDRS_BS5400_PCCompFlex_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_PCCompFlex.GetCapacityParam
        cBDRS_BS5400_PCCompFlex_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_PCCompFlex_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_PCCompFlex.SetCapacityParam
        cBDRS_BS5400_PCCompFlex_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwards cBDRS_BS5400_PCCompShr, which has numeric and string forms of the capacity read and
''' write.
''' </summary>
Friend Class wBDRS_BS5400_PCCompShr
    Inherits cWrapper(Of cBDRS_BS5400_PCCompShr)
    Implements cBDRS_BS5400_PCCompShr
    Private Function cBDRS_BS5400_PCCompShr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_PCCompShr.GetCapacityParam
        cBDRS_BS5400_PCCompShr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_PCCompShr_GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer Implements cBDRS_BS5400_PCCompShr.GetCapacityParamString
        ' Only Value is ByRef, so it is the one argument the inner call can change for the caller.
        cBDRS_BS5400_PCCompShr_GetCapacityParamString = ObjInner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_PCCompShr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_PCCompShr.SetCapacityParam
        cBDRS_BS5400_PCCompShr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_PCCompShr_SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer Implements cBDRS_BS5400_PCCompShr.SetCapacityParamString
        cBDRS_BS5400_PCCompShr_SetCapacityParamString = ObjInner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwards cBDRS_BS5400_PCCompStr; numeric pair only.
''' </summary>
Friend Class wBDRS_BS5400_PCCompStr
    Inherits cWrapper(Of cBDRS_BS5400_PCCompStr)
    Implements cBDRS_BS5400_PCCompStr
    Private Function cBDRS_BS5400_PCCompStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_PCCompStr.GetCapacityParam
        cBDRS_BS5400_PCCompStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_PCCompStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_PCCompStr.SetCapacityParam
        cBDRS_BS5400_PCCompStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwards cBDRS_BS5400_SICompCnstr. It has no demand members, unlike wBDRS_BS5400_SICompCnstNS
''' below.
''' </summary>
Friend Class wBDRS_BS5400_SICompCnstr
    Inherits cWrapper(Of cBDRS_BS5400_SICompCnstr)
    Implements cBDRS_BS5400_SICompCnstr
    Private Function cBDRS_BS5400_SICompCnstr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_SICompCnstr.GetCapacityParam
        cBDRS_BS5400_SICompCnstr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_SICompCnstr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_SICompCnstr.SetCapacityParam
        cBDRS_BS5400_SICompCnstr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwards cBDRS_BS5400_SICompCnstNS, the one interface in this file with demand members beside
''' the capacity pair.
''' </summary>
Friend Class wBDRS_BS5400_SICompCnstNS
    Inherits cWrapper(Of cBDRS_BS5400_SICompCnstNS)
    Implements cBDRS_BS5400_SICompCnstNS
    Private Function cBDRS_BS5400_SICompCnstNS_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_SICompCnstNS.GetCapacityParam
        cBDRS_BS5400_SICompCnstNS_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The demand read takes DemandName between RequestName and Item. Value is ByRef, so the inner
    ''' result reaches the caller.
    ''' </summary>
    Private Function cBDRS_BS5400_SICompCnstNS_GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_SICompCnstNS.GetDemandParam
        ' RequestName and DemandName are both String and passed by position, so swapping them
        ' compiles yet sends each name in the other's place.
        cBDRS_BS5400_SICompCnstNS_GetDemandParam = ObjInner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_SICompCnstNS_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_SICompCnstNS.SetCapacityParam
        cBDRS_BS5400_SICompCnstNS_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_SICompCnstNS_SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_SICompCnstNS.SetDemandParam
        ' Forwards the demand write unchanged, with Value passed by value; the returned Integer is
        ' not examined.
        cBDRS_BS5400_SICompCnstNS_SetDemandParam = ObjInner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwards cBDRS_BS5400_SICompServ.
''' </summary>
Friend Class wBDRS_BS5400_SICompServ
    Inherits cWrapper(Of cBDRS_BS5400_SICompServ)
    Implements cBDRS_BS5400_SICompServ
    Private Function cBDRS_BS5400_SICompServ_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_SICompServ.GetCapacityParam
        cBDRS_BS5400_SICompServ_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_SICompServ_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_SICompServ.SetCapacityParam
        cBDRS_BS5400_SICompServ_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        MyBase.New(innerObject, version)
    End Sub
End Class
''' <summary>
''' Forwards cBDRS_BS5400_SICompStr; numeric pair only.
''' </summary>
Friend Class wBDRS_BS5400_SICompStr
    Inherits cWrapper(Of cBDRS_BS5400_SICompStr)
    Implements cBDRS_BS5400_SICompStr
    Private Function cBDRS_BS5400_SICompStr_GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_BS5400_SICompStr.GetCapacityParam
        cBDRS_BS5400_SICompStr_GetCapacityParam = ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function cBDRS_BS5400_SICompStr_SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer Implements cBDRS_BS5400_SICompStr.SetCapacityParam
        cBDRS_BS5400_SICompStr_SetCapacityParam = ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Public Sub New(ByVal innerObject As Object, ByVal version As Double)
        ' Hands innerObject and version to cWrapper first, as VB requires of MyBase.New.
        MyBase.New(innerObject, version)
    End Sub
End Class
