''' <summary>
''' Exposes seven COM-visible interfaces, each fixed by its own Guid and with numbered dispatch
''' members. Each interface is paired with a Friend wrapper class that implements it by passing
''' every call straight to ObjInner. The first three interfaces share a get/set pair keyed by a
''' request name and an item index, and the last four share overwrite and preference accessors. Each
''' wrapper is built from a wrapped object and a version number, both handed to cWrapper. The
''' wrappers add no checks, state or translation, so arguments, ByRef outputs and integer return
''' codes pass unchanged between caller and wrapped object.
''' </summary>
<System.Runtime.InteropServices.Guid("14A06FF4-B17B-42C2-9AA4-3DA67F38EF65")>
Public Interface cBDRS_AA_L_07_SICompASMRt
    ''' <summary>
    ''' Late-bound COM clients call members by these DispId values, so each member must keep its
    ''' number. Renumbering or reusing one would send existing clients to a different method.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(1)>
    Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer
End Interface

''' <summary>
''' The interface is implemented only through Private members, so these methods can be reached from
''' outside only through a cBDRS_AA_L_07_SICompASMRt reference, not as public members of the class.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompASMRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompASMRt)
    Implements cBDRS_AA_L_07_SICompASMRt

    ''' <summary>
    ''' Value is the caller's ByRef variable handed on directly, so a result the inner call stores
    ''' through its own ByRef parameter lands in the caller's variable. The integer result is
    ''' returned without being inspected.
    ''' </summary>
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompASMRt.GetCapacityParam
        Return ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Any rejection is left to ObjInner. It comes back through its return value or its exceptions,
    ''' and no exception is caught here.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompASMRt.SetCapacityParam
        Return ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function

    ''' <summary>
    ''' The wrapped object and version go straight to cWrapper, and nothing in this class reads
    ''' version itself.
    ''' </summary>
    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Same two-member contract as the interface above, but under its own Guid, so COM treats it as a
''' distinct interface even though the member lists match.
''' </summary>
<System.Runtime.InteropServices.Guid("39C8CB1C-6DD8-41C4-8075-57C0CC4C7CA0")>
Public Interface cBDRS_AA_L_07_SICompLFMServiceRt
    <System.Runtime.InteropServices.DispId(1)>
    Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer
End Interface

''' <summary>
''' Forwards both members unchanged. It differs from the previous wrapper only in the interface it
''' implements and passes to cWrapper as its type argument.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompLFMServiceRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompLFMServiceRt)
    Implements cBDRS_AA_L_07_SICompLFMServiceRt

    ''' <summary>
    ''' Item is passed on without a range check here. An index outside what the wrapped object
    ''' accepts surfaces as whatever that object returns or throws.
    ''' </summary>
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompLFMServiceRt.GetCapacityParam
        Return ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompLFMServiceRt.SetCapacityParam
        Return ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' A third interface with the same get/set pair, told apart from the other two only by its Guid, so
''' that Guid must stay unique across the set.
''' </summary>
<System.Runtime.InteropServices.Guid("355B7AC7-284F-4956-A9EB-67549A8427F5")>
Public Interface cBDRS_AA_L_07_SICompLFMStrRt
    <System.Runtime.InteropServices.DispId(1)>
    Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer
End Interface

Friend Class wBDRS_AA_L_07_SICompLFMStrRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompLFMStrRt)
    Implements cBDRS_AA_L_07_SICompLFMStrRt

    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompLFMStrRt.GetCapacityParam
        Return ObjInner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompLFMStrRt.SetCapacityParam
        Return ObjInner.SetCapacityParam(RequestName, Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class

''' <summary>
''' Starts a four-member contract. GetOverwrite and SetOverwrite take a name plus an item index,
''' while GetPreference and SetPreference take only an item index.
''' </summary>
<System.Runtime.InteropServices.Guid("3790B9A2-2B7F-4F15-9F3A-18336BF9A636")>
Public Interface cDStCanadian_S16_24
    ''' <summary>
    ''' Two outputs come back from one call: Value and ProgDet, both ByRef.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' ItemType is optional with eItemType.Objects as its default. Visual Basic supplies that
    ''' default at each call site, so a caller that omits it sends Objects.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <System.Runtime.InteropServices.DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
''' <summary>
''' Each method maps one-to-one onto the ObjInner method of the same name, with the arguments in the
''' same order.
''' </summary>
Friend Class wDStCanadian_S16_24
    Inherits cWrapper(Of cDStCanadian_S16_24)
    Implements cDStCanadian_S16_24

    ''' <summary>
    ''' ProgDet, like Value, is forwarded as the caller's ByRef variable, so both outputs can flow
    ''' back together from the single inner call.
    ''' </summary>
    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDStCanadian_S16_24.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDStCanadian_S16_24.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function
    ''' <summary>
    ''' ItemType is always passed on explicitly. ObjInner therefore receives either the caller's
    ''' value or eItemType.Objects, and any default of its own never applies.
    ''' </summary>
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDStCanadian_S16_24.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDStCanadian_S16_24.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class


''' <summary>
''' Same four members and DispIds as cDStCanadian_S16_24 but a different Guid. Clients bind by Guid,
''' so the two interfaces are not interchangeable even though their shapes match.
''' </summary>
<System.Runtime.InteropServices.Guid("98F67F3F-A791-415E-9A13-8E2712BCEA46")>
Public Interface cDStEN1993_1_1_2022
    <System.Runtime.InteropServices.DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <System.Runtime.InteropServices.DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <System.Runtime.InteropServices.DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
Friend Class wDStEN1993_1_1_2022
    Inherits cWrapper(Of cDStEN1993_1_1_2022)
    Implements cDStEN1993_1_1_2022

    ''' <summary>
    ''' The get and set halves are separate forwards. Nothing here ties a SetOverwrite to a later
    ''' GetOverwrite, so any round-trip consistency rests on the wrapped object.
    ''' </summary>
    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDStEN1993_1_1_2022.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDStEN1993_1_1_2022.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDStEN1993_1_1_2022.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDStEN1993_1_1_2022.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class


''' <summary>
''' Again the four-member overwrite and preference contract, identified by its own Guid.
''' </summary>
<System.Runtime.InteropServices.Guid("D3290BE6-D7EA-4718-811D-D38CC8A880E9")>
Public Interface cDCompColCSAS16_24
    <System.Runtime.InteropServices.DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <System.Runtime.InteropServices.DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <System.Runtime.InteropServices.DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
Friend Class wDCompColCSAS16_24
    Inherits cWrapper(Of cDCompColCSAS16_24)
    Implements cDCompColCSAS16_24

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCompColCSAS16_24.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCompColCSAS16_24.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function
    ''' <summary>
    ''' The optional default on this private implementation matters only to callers inside the
    ''' class. Callers through the interface get the interface's default, which is the same
    ''' eItemType.Objects.
    ''' </summary>
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCompColCSAS16_24.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCompColCSAS16_24.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class


''' <summary>
''' Last interface in the set, with the same four members and DispIds 1 to 4 in the same order as
''' the three interfaces before it.
''' </summary>
<System.Runtime.InteropServices.Guid("C9B24C00-DDC0-4572-9A67-7F286C312831")>
Public Interface cDCompColIS11384_2022
    <System.Runtime.InteropServices.DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <System.Runtime.InteropServices.DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <System.Runtime.InteropServices.DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <System.Runtime.InteropServices.DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
Friend Class wDCompColIS11384_2022
    Inherits cWrapper(Of cDCompColIS11384_2022)
    Implements cDCompColIS11384_2022

    Private Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDCompColIS11384_2022.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDCompColIS11384_2022.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function
    Private Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cDCompColIS11384_2022.SetOverwrite
        ' Returns the inner integer as is, so callers must read success or failure from that code
        ' the same way they would on the wrapped object.
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDCompColIS11384_2022.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function

    ''' <summary>
    ''' As in every wrapper here, construction only hands objInner and version to cWrapper, and the
    ''' class keeps no fields of its own.
    ''' </summary>
    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
