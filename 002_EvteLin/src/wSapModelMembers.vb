''' <summary>
''' Wrappers of the model's parts that cSapModel hands out; each forwards to ObjInner.
''' </summary>
Friend Class wPointObj
    Inherits cWrapper(Of cPointObj)
    Implements cPointObj
    ''' <summary>
    ''' Private together with Implements means this is only reachable through a cPointObj reference,
    ''' never through a wPointObj variable. Name is ByRef and is passed on ByRef, so whatever name
    ''' the inner call assigns is written straight into the caller's variable. Coordinates,
    ''' coordinate system, UserName and the merge settings go in by value.
    ''' </summary>
    Private Function AddCartesian(X As Double, Y As Double, Z As Double, ByRef Name As String, UserName As String, CSys As String, MergeOff As Boolean, MergeNumber As Integer) As Integer Implements cPointObj.AddCartesian
        ' The integer the inner call returns is handed back unchanged. This wrapper never inspects
        ' it, so checking the status is up to the caller.
        Return ObjInner.AddCartesian(X, Y, Z, Name, UserName, CSys, MergeOff, MergeNumber)
    End Function
    ''' <summary>
    ''' The count and the four arrays are ByRef and passed on ByRef, so the inner call fills the
    ''' caller's own variables. This wrapper neither allocates, resizes nor validates them. Array
    ''' sizes, and the result for a model with no points, are exactly what the inner call produces.
    ''' CSys is an input only.
    ''' </summary>
    Private Function GetAllPoints(ByRef NumberNames As Integer, ByRef MyName() As String, ByRef X() As Double, ByRef Y() As Double, ByRef Z() As Double, CSys As String) As Integer Implements cPointObj.GetAllPoints
        Return ObjInner.GetAllPoints(NumberNames, MyName, X, Y, Z, CSys)
    End Function
    ''' <summary>
    ''' X, Y and Z are pure outputs written through the caller's variables; Name and CSys are
    ''' inputs. If the inner call fails, the coordinates hold whatever the inner call left, and only
    ''' the returned integer tells the caller.
    ''' </summary>
    Private Function GetCoordCartesian(Name As String, ByRef X As Double, ByRef Y As Double, ByRef Z As Double, CSys As String) As Integer Implements cPointObj.GetCoordCartesian
        Return ObjInner.GetCoordCartesian(Name, X, Y, Z, CSys)
    End Function
    ''' <summary>
    ''' GetGroupAssign has the same signature in six of these wrappers (point, frame, area, link,
    ''' cable, tendon). In each, NumberGroups and Groups are ByRef outputs that reach the caller
    ''' directly.
    ''' </summary>
    Private Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer Implements cPointObj.GetGroupAssign
        Return ObjInner.GetGroupAssign(Name, NumberGroups, Groups)
    End Function
    ''' <summary>
    ''' Takes no filter and only has outputs, so the whole result passes through the two ByRef
    ''' parameters.
    ''' </summary>
    Private Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer Implements cPointObj.GetNameList
        Return ObjInner.GetNameList(NumberNames, MyName)
    End Function
    ''' <summary>
    ''' StoryName is passed by value as the filter, and the matching names come back through the
    ''' ByRef count and array exactly as the inner call sets them.
    ''' </summary>
    Private Function GetNameListOnStory(StoryName As String, ByRef NumberNames As Integer, ByRef MyName() As String) As Integer Implements cPointObj.GetNameListOnStory
        Return ObjInner.GetNameListOnStory(StoryName, NumberNames, MyName)
    End Function
    ''' <summary>
    ''' The inner object arrives as Object and is passed with the version to cWrapper unchanged. The
    ''' typed ObjInner used by every method here comes from that base class, and this class adds no
    ''' fields of its own.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wFrameObj
    Inherits cWrapper(Of cFrameObj)
    Implements cFrameObj
    Private Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer Implements cFrameObj.GetGroupAssign
        Return ObjInner.GetGroupAssign(Name, NumberGroups, Groups)
    End Function
    ''' <summary>
    ''' Twelve ByRef outputs are forwarded positionally, so their order must match the inner
    ''' signature exactly. Swapping two arrays of the same type would still compile but mix the
    ''' data. ItemType is always passed explicitly, so the inner object's own default never applies.
    ''' The value is either the caller's or the default from the declaration the call binds to,
    ''' which is cFrameObj because this method is private.
    ''' </summary>
    Private Function GetLoadDistributed(Name As String, ByRef NumberItems As Integer, ByRef FrameName() As String, ByRef LoadPat() As String, ByRef MyType() As Integer, ByRef CSys() As String, ByRef Dir() As Integer, ByRef RelDist1() As Double, ByRef RelDist2() As Double, ByRef Dist1() As Double, ByRef Dist2() As Double, ByRef Val1() As Double, ByRef Val2() As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cFrameObj.GetLoadDistributed
        Return ObjInner.GetLoadDistributed(Name, NumberItems, FrameName, LoadPat, MyType, CSys, Dir, RelDist1, RelDist2, Dist1, Dist2, Val1, Val2, ItemType)
    End Function
    ''' <summary>
    ''' Same pattern as the distributed-load query, with single RelDist, Dist and Val arrays in
    ''' place of the start/end pairs. ItemType is again forwarded explicitly.
    ''' </summary>
    Private Function GetLoadPoint(Name As String, ByRef NumberItems As Integer, ByRef FrameName() As String, ByRef LoadPat() As String, ByRef MyType() As Integer, ByRef CSys() As String, ByRef Dir() As Integer, ByRef RelDist() As Double, ByRef Dist() As Double, ByRef Val() As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cFrameObj.GetLoadPoint
        Return ObjInner.GetLoadPoint(Name, NumberItems, FrameName, LoadPat, MyType, CSys, Dir, RelDist, Dist, Val, ItemType)
    End Function
    ''' <summary>
    ''' Val and PatternName are separate ByRef arrays that reach the caller directly. The optional
    ''' ItemType is forwarded as resolved at the caller's interface call.
    ''' </summary>
    Private Function GetLoadTemperature(Name As String, ByRef NumberItems As Integer, ByRef FrameName() As String, ByRef LoadPat() As String, ByRef MyType() As Integer, ByRef Val() As Double, ByRef PatternName() As String, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cFrameObj.GetLoadTemperature
        Return ObjInner.GetLoadTemperature(Name, NumberItems, FrameName, LoadPat, MyType, Val, PatternName, ItemType)
    End Function
    ''' <summary>
    ''' This is the only method in this wrapper that changes the model rather than reading it.
    ''' MyType is an Integer passed on without range checks, so any value is left for the inner
    ''' object to accept or reject through its return code.
    ''' </summary>
    Private Function SetDesignProcedure(Name As String, MyType As Integer, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cFrameObj.SetDesignProcedure
        Return ObjInner.SetDesignProcedure(Name, MyType, ItemType)
    End Function
    ''' <summary>
    ''' As with the other wrappers, construction only hands the inner object and version to
    ''' cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wAreaObj
    Inherits cWrapper(Of cAreaObj)
    Implements cAreaObj
    ''' <summary>
    ''' Name is the input. NumberElms and Elm are ByRef outputs that the inner call writes directly
    ''' into the caller's variables.
    ''' </summary>
    Private Function GetElm(Name As String, ByRef NumberElms As Integer, ByRef Elm() As String) As Integer Implements cAreaObj.GetElm
        Return ObjInner.GetElm(Name, NumberElms, Elm)
    End Function
    ''' <summary>
    ''' Identical group query to the point and frame wrappers, bound here to cAreaObj.
    ''' </summary>
    Private Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer Implements cAreaObj.GetGroupAssign
        Return ObjInner.GetGroupAssign(Name, NumberGroups, Groups)
    End Function
    ''' <summary>
    ''' Adds no state; everything lives in cWrapper.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wLinkObj
    Inherits cWrapper(Of cLinkObj)
    Implements cLinkObj
    ''' <summary>
    ''' Only member of this wrapper besides the constructor, so a cLinkObj obtained through it
    ''' exposes just this group query.
    ''' </summary>
    Private Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer Implements cLinkObj.GetGroupAssign
        Return ObjInner.GetGroupAssign(Name, NumberGroups, Groups)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wCableObj
    Inherits cWrapper(Of cCableObj)
    Implements cCableObj
    ''' <summary>
    ''' Same single group query as the link wrapper, bound to cCableObj.
    ''' </summary>
    Private Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer Implements cCableObj.GetGroupAssign
        Return ObjInner.GetGroupAssign(Name, NumberGroups, Groups)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wTendonObj
    Inherits cWrapper(Of cTendonObj)
    Implements cTendonObj
    ''' <summary>
    ''' Removes the named item. This is the only member of this wrapper that changes the model. The
    ''' status is returned unchecked, so a caller deleting several tendons must inspect each result
    ''' itself. ItemType is forwarded explicitly, so the caller-side default from cTendonObj decides
    ''' it when omitted.
    ''' </summary>
    Private Function Delete(Name As String, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cTendonObj.Delete
        Return ObjInner.Delete(Name, ItemType)
    End Function
    ''' <summary>
    ''' Six ByRef outputs (count, point names, stories and X/Y/Z) pass through positionally, with
    ''' ItemType forwarded as resolved at the call site.
    ''' </summary>
    Private Function GetDrawingPoint(Name As String, ByRef NumberPoints As Integer, ByRef PointName() As String, ByRef Story() As String, ByRef X() As Double, ByRef Y() As Double, ByRef Z() As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer Implements cTendonObj.GetDrawingPoint
        Return ObjInner.GetDrawingPoint(Name, NumberPoints, PointName, Story, X, Y, Z, ItemType)
    End Function
    Private Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer Implements cTendonObj.GetGroupAssign
        Return ObjInner.GetGroupAssign(Name, NumberGroups, Groups)
    End Function
    ''' <summary>
    ''' Name list query with outputs only, written through the caller's variables.
    ''' </summary>
    Private Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer Implements cTendonObj.GetNameList
        Return ObjInner.GetNameList(NumberNames, MyName)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wPointElm
    Inherits cWrapper(Of cPointElm)
    Implements cPointElm
    ''' <summary>
    ''' Same parameter shape as the point object coordinate query, but bound to cPointElm. Each of
    ''' the two interfaces has its own wrapper, and neither delegates to the other.
    ''' </summary>
    Private Function GetCoordCartesian(Name As String, ByRef X As Double, ByRef Y As Double, ByRef Z As Double, CSys As String) As Integer Implements cPointElm.GetCoordCartesian
        Return ObjInner.GetCoordCartesian(Name, X, Y, Z, CSys)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wAreaElm
    Inherits cWrapper(Of cAreaElm)
    Implements cAreaElm
    ''' <summary>
    ''' Point is a ByRef string array whose contents and length come entirely from the inner call.
    ''' NumberPoints is written alongside it.
    ''' </summary>
    Private Function GetPoints(Name As String, ByRef NumberPoints As Integer, ByRef Point() As String) As Integer Implements cAreaElm.GetPoints
        Return ObjInner.GetPoints(Name, NumberPoints, Point)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wPropArea
    Inherits cWrapper(Of cPropArea)
    Implements cPropArea
    ''' <summary>
    ''' Every parameter except Name is ByRef, including the two enum-typed ones. DeckType and
    ''' ShellType therefore come back as eDeckType and eShellType values without any conversion
    ''' here.
    ''' </summary>
    Private Function GetDeck(Name As String, ByRef DeckType As eDeckType, ByRef ShellType As eShellType, ByRef MatProp As String, ByRef Thickness As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer Implements cPropArea.GetDeck
        Return ObjInner.GetDeck(Name, DeckType, ShellType, MatProp, Thickness, Color, Notes, GUID)
    End Function
    ''' <summary>
    ''' Outputs only; no filtering or sorting happens in the wrapper.
    ''' </summary>
    Private Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer Implements cPropArea.GetNameList
        Return ObjInner.GetNameList(NumberNames, MyName)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wPropMaterial
    Inherits cWrapper(Of cPropMaterial)
    Implements cPropMaterial
    ''' <summary>
    ''' MatType comes back typed as eMatType. Color, Notes and GUID are ByRef outputs alongside it.
    ''' </summary>
    Private Function GetMaterial(Name As String, ByRef MatType As eMatType, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer Implements cPropMaterial.GetMaterial
        Return ObjInner.GetMaterial(Name, MatType, Color, Notes, GUID)
    End Function
    ''' <summary>
    ''' Temp is the only by-value input besides Name. E, U, A and G are returned through the
    ''' caller's variables for that temperature.
    ''' </summary>
    Private Function GetMPIsotropic(Name As String, ByRef E As Double, ByRef U As Double, ByRef A As Double, ByRef G As Double, Temp As Double) As Integer Implements cPropMaterial.GetMPIsotropic
        Return ObjInner.GetMPIsotropic(Name, E, U, A, G, Temp)
    End Function
    Private Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer Implements cPropMaterial.GetNameList
        Return ObjInner.GetNameList(NumberNames, MyName)
    End Function
    ''' <summary>
    ''' Twelve arguments are forwarded positionally, with Temp last and by value. Every other
    ''' non-Name parameter is a ByRef output, including the Boolean IsLightweight.
    ''' </summary>
    Private Function GetOConcrete_1(Name As String, ByRef Fc As Double, ByRef IsLightweight As Boolean, ByRef FcsFactor As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef StrainAtFc As Double, ByRef StrainUltimate As Double, ByRef FinalSlope As Double, ByRef FrictionAngle As Double, ByRef DilatationalAngle As Double, Temp As Double) As Integer Implements cPropMaterial.GetOConcrete_1
        Return ObjInner.GetOConcrete_1(Name, Fc, IsLightweight, FcsFactor, SSType, SSHysType, StrainAtFc, StrainUltimate, FinalSlope, FrictionAngle, DilatationalAngle, Temp)
    End Function
    ''' <summary>
    ''' Positional forwarding again. Fy/Fu and EFy/EFu are same-typed neighbours, so their order
    ''' must stay aligned with the inner signature to avoid silently swapped values.
    ''' </summary>
    Private Function GetORebar_1(Name As String, ByRef Fy As Double, ByRef Fu As Double, ByRef EFy As Double, ByRef EFu As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef StrainAtHardening As Double, ByRef StrainUltimate As Double, ByRef FinalSlope As Double, ByRef UseCaltransSSDefaults As Boolean, Temp As Double) As Integer Implements cPropMaterial.GetORebar_1
        Return ObjInner.GetORebar_1(Name, Fy, Fu, EFy, EFu, SSType, SSHysType, StrainAtHardening, StrainUltimate, FinalSlope, UseCaltransSSDefaults, Temp)
    End Function
    ''' <summary>
    ''' Shares its first seven parameters with the rebar query. It differs in the three strain
    ''' outputs before FinalSlope, so keep the argument list in this exact order.
    ''' </summary>
    Private Function GetOSteel_1(Name As String, ByRef Fy As Double, ByRef Fu As Double, ByRef EFy As Double, ByRef EFu As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef StrainAtHardening As Double, ByRef StrainAtMaxStress As Double, ByRef StrainAtRupture As Double, ByRef FinalSlope As Double, Temp As Double) As Integer Implements cPropMaterial.GetOSteel_1
        Return ObjInner.GetOSteel_1(Name, Fy, Fu, EFy, EFu, SSType, SSHysType, StrainAtHardening, StrainAtMaxStress, StrainAtRupture, FinalSlope, Temp)
    End Function
    ''' <summary>
    ''' The shortest of the material response queries: two strengths, two integer type codes and
    ''' FinalSlope, with Temp last.
    ''' </summary>
    Private Function GetOTendon_1(Name As String, ByRef Fy As Double, ByRef Fu As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef FinalSlope As Double, Temp As Double) As Integer Implements cPropMaterial.GetOTendon_1
        Return ObjInner.GetOTendon_1(Name, Fy, Fu, SSType, SSHysType, FinalSlope, Temp)
    End Function
    ''' <summary>
    ''' W and M are ByRef outputs for the given Temp, written straight into the caller's variables.
    ''' </summary>
    Private Function GetWeightAndMass(Name As String, ByRef W As Double, ByRef M As Double, Temp As Double) As Integer Implements cPropMaterial.GetWeightAndMass
        Return ObjInner.GetWeightAndMass(Name, W, M, Temp)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wPierLabel
    Inherits cWrapper(Of cPierLabel)
    Implements cPierLabel
    ''' <summary>
    ''' Seventeen parameters: Name in, then the story count and sixteen parallel ByRef arrays. The
    ''' wrapper does not check that the arrays agree in length; it passes back what the inner call
    ''' assigns.
    ''' </summary>
    Private Function GetSectionProperties(Name As String, ByRef NumberStories As Integer, ByRef StoryName() As String, ByRef AxisAngle() As Double, ByRef NumAreaObjs() As Integer, ByRef NumLineObjs() As Integer, ByRef WidthBot() As Double, ByRef ThicknessBot() As Double, ByRef WidthTop() As Double, ByRef ThicknessTop() As Double, ByRef MatProp() As String, ByRef XI() As Double, ByRef YI() As Double, ByRef ZI() As Double, ByRef XJ() As Double, ByRef YJ() As Double, ByRef ZJ() As Double) As Integer Implements cPierLabel.GetSectionProperties
        ' The arguments are purely positional. Many neighbours share a type (XI/YI/ZI,
        ' WidthBot/ThicknessBot), so a reordering would compile yet return wrong values.
        Return ObjInner.GetSectionProperties(Name, NumberStories, StoryName, AxisAngle, NumAreaObjs, NumLineObjs, WidthBot, ThicknessBot, WidthTop, ThicknessTop, MatProp, XI, YI, ZI, XJ, YJ, ZJ)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wSpandrelLabel
    Inherits cWrapper(Of cSpandrelLabel)
    Implements cSpandrelLabel
    ''' <summary>
    ''' Same overall shape as the pier query, but with no AxisAngle and with Length and left/right
    ''' depth and thickness arrays instead. Code that handles both must not assume matching
    ''' positions.
    ''' </summary>
    Private Function GetSectionProperties(Name As String, ByRef NumberStories As Integer, ByRef StoryName() As String, ByRef NumAreaObjs() As Integer, ByRef NumLineObjs() As Integer, ByRef Length() As Double, ByRef DepthLeft() As Double, ByRef ThickLeft() As Double, ByRef DepthRight() As Double, ByRef ThickRight() As Double, ByRef MatProp() As String, ByRef X1() As Double, ByRef Y1() As Double, ByRef Z1() As Double, ByRef X2() As Double, ByRef Y2() As Double, ByRef Z2() As Double) As Integer Implements cSpandrelLabel.GetSectionProperties
        Return ObjInner.GetSectionProperties(Name, NumberStories, StoryName, NumAreaObjs, NumLineObjs, Length, DepthLeft, ThickLeft, DepthRight, ThickRight, MatProp, X1, Y1, Z1, X2, Y2, Z2)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wGroup
    Inherits cWrapper(Of cGroup)
    Implements cGroup
    ''' <summary>
    ''' ObjectType comes back as an Integer array parallel to ObjectName in the caller's view. The
    ''' wrapper performs no mapping of those integers.
    ''' </summary>
    Private Function GetAssignments(Name As String, ByRef NumberItems As Integer, ByRef ObjectType() As Integer, ByRef ObjectName() As String) As Integer Implements cGroup.GetAssignments
        Return ObjInner.GetAssignments(Name, NumberItems, ObjectType, ObjectName)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wAnalysisResults
    Inherits cWrapper(Of cAnalysisResults)
    Implements cAnalysisResults
    ''' <summary>
    ''' Cached wrapper for the results setup object, declared with Dim at class level and therefore
    ''' private. It stays Nothing until Setup is first read, and after that it holds the one wrapper
    ''' every later read returns.
    ''' </summary>
    Dim m_Setup As wAnalysisResultsSetup
    ''' <summary>
    ''' Setup is private but implements cAnalysisResults.Setup, so it can only be read through a
    ''' cAnalysisResults reference. Its declared type is the interface, and the stored
    ''' wAnalysisResultsSetup satisfies it because that class implements cAnalysisResultsSetup.
    ''' </summary>
    Private ReadOnly Property Setup As cAnalysisResultsSetup Implements cAnalysisResults.Setup
        Get
            ' Creates the setup wrapper on first read only. For example, the first read finds
            ' m_Setup Nothing, asks SafeProp for the inner object's Setup, and wraps it with this
            ' wrapper's OAPIVersionNumberGUI value. A second read skips this line and returns the
            ' same instance, so the inner Setup is fetched once per wAnalysisResults.
            If Me.m_Setup Is Nothing Then Me.m_Setup = New wAnalysisResultsSetup(Me.SafeProp(Function(t) t.Setup), Me.OAPIVersionNumberGUI)
            ' Returns the cached instance, so callers that compare or hold the returned object see
            ' the same wrapper every time.
            Return Me.m_Setup
        End Get
    End Property
    ''' <summary>
    ''' Mixes array outputs with three scalar ByRef outputs GX, GY and GZ. All of them are written
    ''' through the caller's variables by the inner call.
    ''' </summary>
    Private Function BaseReact(ByRef NumberResults As Integer, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef FX() As Double, ByRef FY() As Double, ByRef FZ() As Double, ByRef MX() As Double, ByRef MY() As Double, ByRef MZ() As Double, ByRef GX As Double, ByRef GY As Double, ByRef GZ As Double) As Integer Implements cAnalysisResults.BaseReact
        Return ObjInner.BaseReact(NumberResults, LoadCase, StepType, StepNum, FX, FY, FZ, MX, MY, MZ, GX, GY, GZ)
    End Function
    ''' <summary>
    ''' Name and ItemTypeElm are the only inputs. The remaining fourteen parameters are ByRef arrays
    ''' or the count, forwarded in declaration order.
    ''' </summary>
    Private Function FrameForce(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef ObjSta() As Double, ByRef Elm() As String, ByRef ElmSta() As Double, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer Implements cAnalysisResults.FrameForce
        Return ObjInner.FrameForce(Name, ItemTypeElm, NumberResults, Obj, ObjSta, Elm, ElmSta, LoadCase, StepType, StepNum, P, V2, V3, T, M2, M3)
    End Function
    ''' <summary>
    ''' Like the frame force query, but reports F1/F2/F3 and M1/M2/M3, with a PointElm array in
    ''' place of the station arrays.
    ''' </summary>
    Private Function FrameJointForce(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef Elm() As String, ByRef PointElm() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef F1() As Double, ByRef F2() As Double, ByRef F3() As Double, ByRef M1() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer Implements cAnalysisResults.FrameJointForce
        Return ObjInner.FrameJointForce(Name, ItemTypeElm, NumberResults, Obj, Elm, PointElm, LoadCase, StepType, StepNum, F1, F2, F3, M1, M2, M3)
    End Function
    ''' <summary>
    ''' JointAcc, JointDispl and JointVel share one parameter list. Each of the three forwards to
    ''' its own inner method and never to another of them.
    ''' </summary>
    Private Function JointAcc(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef Elm() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef U1() As Double, ByRef U2() As Double, ByRef U3() As Double, ByRef R1() As Double, ByRef R2() As Double, ByRef R3() As Double) As Integer Implements cAnalysisResults.JointAcc
        Return ObjInner.JointAcc(Name, ItemTypeElm, NumberResults, Obj, Elm, LoadCase, StepType, StepNum, U1, U2, U3, R1, R2, R3)
    End Function
    ''' <summary>
    ''' Same parameter list as the acceleration and velocity queries. Only the inner method called
    ''' differs.
    ''' </summary>
    Private Function JointDispl(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef Elm() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef U1() As Double, ByRef U2() As Double, ByRef U3() As Double, ByRef R1() As Double, ByRef R2() As Double, ByRef R3() As Double) As Integer Implements cAnalysisResults.JointDispl
        Return ObjInner.JointDispl(Name, ItemTypeElm, NumberResults, Obj, Elm, LoadCase, StepType, StepNum, U1, U2, U3, R1, R2, R3)
    End Function
    ''' <summary>
    ''' Reaction query: shaped like the displacement query, but its six result arrays are force and
    ''' moment components.
    ''' </summary>
    Private Function JointReact(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef Elm() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef F1() As Double, ByRef F2() As Double, ByRef F3() As Double, ByRef M1() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer Implements cAnalysisResults.JointReact
        Return ObjInner.JointReact(Name, ItemTypeElm, NumberResults, Obj, Elm, LoadCase, StepType, StepNum, F1, F2, F3, M1, M2, M3)
    End Function
    ''' <summary>
    ''' Third member of the identical joint-response trio, bound to the inner JointVel.
    ''' </summary>
    Private Function JointVel(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef Elm() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef U1() As Double, ByRef U2() As Double, ByRef U3() As Double, ByRef R1() As Double, ByRef R2() As Double, ByRef R3() As Double) As Integer Implements cAnalysisResults.JointVel
        Return ObjInner.JointVel(Name, ItemTypeElm, NumberResults, Obj, Elm, LoadCase, StepType, StepNum, U1, U2, U3, R1, R2, R3)
    End Function
    ''' <summary>
    ''' Uses the same parameter list as FrameJointForce, but with P/V2/V3/T/M2/M3 result names,
    ''' forwarded to LinkForce.
    ''' </summary>
    Private Function LinkForce(Name As String, ItemTypeElm As eItemTypeElm, ByRef NumberResults As Integer, ByRef Obj() As String, ByRef Elm() As String, ByRef PointElm() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer Implements cAnalysisResults.LinkForce
        Return ObjInner.LinkForce(Name, ItemTypeElm, NumberResults, Obj, Elm, PointElm, LoadCase, StepType, StepNum, P, V2, V3, T, M2, M3)
    End Function
    ''' <summary>
    ''' Takes no name or item type; every parameter is a ByRef output. The running Sum arrays come
    ''' from the inner call, not from any summing in this wrapper.
    ''' </summary>
    Private Function ModalParticipatingMassRatios(ByRef NumberResults As Integer, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef Period() As Double, ByRef UX() As Double, ByRef UY() As Double, ByRef UZ() As Double, ByRef SumUX() As Double, ByRef SumUY() As Double, ByRef SumUZ() As Double, ByRef RX() As Double, ByRef RY() As Double, ByRef RZ() As Double, ByRef SumRX() As Double, ByRef SumRY() As Double, ByRef SumRZ() As Double) As Integer Implements cAnalysisResults.ModalParticipatingMassRatios
        Return ObjInner.ModalParticipatingMassRatios(NumberResults, LoadCase, StepType, StepNum, Period, UX, UY, UZ, SumUX, SumUY, SumUZ, RX, RY, RZ, SumRX, SumRY, SumRZ)
    End Function
    ''' <summary>
    ''' No Name input: the pier selection is left to the inner call, and StoryName, PierName and
    ''' Location come back as arrays.
    ''' </summary>
    Private Function PierForce(ByRef NumberResults As Integer, ByRef StoryName() As String, ByRef PierName() As String, ByRef LoadCase() As String, ByRef Location() As String, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer Implements cAnalysisResults.PierForce
        Return ObjInner.PierForce(NumberResults, StoryName, PierName, LoadCase, Location, P, V2, V3, T, M2, M3)
    End Function
    ''' <summary>
    ''' Mirror of the pier force query with SpandrelName in place of PierName.
    ''' </summary>
    Private Function SpandrelForce(ByRef NumberResults As Integer, ByRef StoryName() As String, ByRef SpandrelName() As String, ByRef LoadCase() As String, ByRef Location() As String, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer Implements cAnalysisResults.SpandrelForce
        Return ObjInner.SpandrelForce(NumberResults, StoryName, SpandrelName, LoadCase, Location, P, V2, V3, T, M2, M3)
    End Function
    ''' <summary>
    ''' Direction and Label are string arrays, and Drift plus X/Y/Z are doubles. All are ByRef
    ''' outputs passed through unchanged.
    ''' </summary>
    Private Function StoryDrifts(ByRef NumberResults As Integer, ByRef Story() As String, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef Direction() As String, ByRef Drift() As Double, ByRef Label() As String, ByRef X() As Double, ByRef Y() As Double, ByRef Z() As Double) As Integer Implements cAnalysisResults.StoryDrifts
        Return ObjInner.StoryDrifts(NumberResults, Story, LoadCase, StepType, StepNum, Direction, Drift, Label, X, Y, Z)
    End Function
    ''' <summary>
    ''' Only constructs; the Setup wrapper is not created here but on first read of the property.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wAnalysisResultsSetup
    Inherits cWrapper(Of cAnalysisResultsSetup)
    Implements cAnalysisResultsSetup
    ''' <summary>
    ''' Takes no arguments and returns the inner status. The wrapper keeps no record of which cases
    ''' or combos are selected.
    ''' </summary>
    Private Function DeselectAllCasesAndCombosForOutput() As Integer Implements cAnalysisResultsSetup.DeselectAllCasesAndCombosForOutput
        Return ObjInner.DeselectAllCasesAndCombosForOutput()
    End Function
    ''' <summary>
    ''' The Selected default of True belongs to this declaration. Because the method is private,
    ''' callers get the default from cAnalysisResultsSetup, and whatever value results is always
    ''' forwarded explicitly.
    ''' </summary>
    Private Function SetCaseSelectedForOutput(Name As String, Optional Selected As Boolean = True) As Integer Implements cAnalysisResultsSetup.SetCaseSelectedForOutput
        Return ObjInner.SetCaseSelectedForOutput(Name, Selected)
    End Function
    ''' <summary>
    ''' Same rule as the case selector, for combinations.
    ''' </summary>
    Private Function SetComboSelectedForOutput(Name As String, Optional Selected As Boolean = True) As Integer Implements cAnalysisResultsSetup.SetComboSelectedForOutput
        Return ObjInner.SetComboSelectedForOutput(Name, Selected)
    End Function
    ''' <summary>
    ''' Built only by wAnalysisResults.Setup in this document, which passes it the inner Setup
    ''' object.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wAnalyze
    Inherits cWrapper(Of cAnalyze)
    Implements cAnalyze
    ''' <summary>
    ''' Takes no inputs; the integer status from the inner call is the whole result.
    ''' </summary>
    Private Function CreateAnalysisModel() As Integer Implements cAnalyze.CreateAnalysisModel
        Return ObjInner.CreateAnalysisModel()
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
Friend Class wDatabaseTables
    Inherits cWrapper(Of cDatabaseTables)
    Implements cDatabaseTables
    ''' <summary>
    ''' FillImportLog is the only input. The four message counts and ImportLog are ByRef outputs
    ''' written into the caller's variables.
    ''' </summary>
    Private Function ApplyEditedTables(FillImportLog As Boolean, ByRef NumFatalErrors As Integer, ByRef NumErrorMsgs As Integer, ByRef NumWarnMsgs As Integer, ByRef NumInfoMsgs As Integer, ByRef ImportLog As String) As Integer Implements cDatabaseTables.ApplyEditedTables
        Return ObjInner.ApplyEditedTables(FillImportLog, NumFatalErrors, NumErrorMsgs, NumWarnMsgs, NumInfoMsgs, ImportLog)
    End Function
    ''' <summary>
    ''' No inputs and no outputs besides the returned status.
    ''' </summary>
    Private Function CancelTableEditing() As Integer Implements cDatabaseTables.CancelTableEditing
        Return ObjInner.CancelTableEditing()
    End Function
    ''' <summary>
    ''' TableKey is the input. TableVersion and five parallel output arrays come back through ByRef,
    ''' with IsImportable as a Boolean array.
    ''' </summary>
    Private Function GetAllFieldsInTable(TableKey As String, ByRef TableVersion As Integer, ByRef NumberFields As Integer, ByRef FieldKey() As String, ByRef FieldName() As String, ByRef Description() As String, ByRef UnitsString() As String, ByRef IsImportable() As Boolean) As Integer Implements cDatabaseTables.GetAllFieldsInTable
        Return ObjInner.GetAllFieldsInTable(TableKey, TableVersion, NumberFields, FieldKey, FieldName, Description, UnitsString, IsImportable)
    End Function
    ''' <summary>
    ''' GetAllTables adds an IsEmpty array that GetAvailableTables lacks; otherwise the two share
    ''' their first four outputs.
    ''' </summary>
    Private Function GetAllTables(ByRef NumberTables As Integer, ByRef TableKey() As String, ByRef TableName() As String, ByRef ImportType() As Integer, ByRef IsEmpty() As Boolean) As Integer Implements cDatabaseTables.GetAllTables
        Return ObjInner.GetAllTables(NumberTables, TableKey, TableName, ImportType, IsEmpty)
    End Function
    Private Function GetAvailableTables(ByRef NumberTables As Integer, ByRef TableKey() As String, ByRef TableName() As String, ByRef ImportType() As Integer) As Integer Implements cDatabaseTables.GetAvailableTables
        Return ObjInner.GetAvailableTables(NumberTables, TableKey, TableName, ImportType)
    End Function
    ''' <summary>
    ''' The three getters for selected load cases, combinations and patterns each return a count
    ''' plus a name array through ByRef, with nothing cached here.
    ''' </summary>
    Private Function GetLoadCasesSelectedForDisplay(ByRef NumberSelectedLoadCases As Integer, ByRef LoadCaseList() As String) As Integer Implements cDatabaseTables.GetLoadCasesSelectedForDisplay
        Return ObjInner.GetLoadCasesSelectedForDisplay(NumberSelectedLoadCases, LoadCaseList)
    End Function
    Private Function GetLoadCombinationsSelectedForDisplay(ByRef NumberSelectedLoadCombinations As Integer, ByRef LoadCombinationList() As String) As Integer Implements cDatabaseTables.GetLoadCombinationsSelectedForDisplay
        Return ObjInner.GetLoadCombinationsSelectedForDisplay(NumberSelectedLoadCombinations, LoadCombinationList)
    End Function
    Private Function GetLoadPatternsSelectedForDisplay(ByRef NumberSelectedLoadPatterns As Integer, ByRef LoadPatternList() As String) As Integer Implements cDatabaseTables.GetLoadPatternsSelectedForDisplay
        Return ObjInner.GetLoadPatternsSelectedForDisplay(NumberSelectedLoadPatterns, LoadPatternList)
    End Function
    ''' <summary>
    ''' FieldKeyList is ByRef even though it is used as an input list. Passed on ByRef, any
    ''' reassignment by the inner call reaches the caller's array. TableVersion is ByRef as well.
    ''' </summary>
    Private Function GetTableForDisplayArray(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, ByRef TableVersion As Integer, ByRef FieldsKeysIncluded() As String, ByRef NumberRecords As Integer, ByRef TableData() As String) As Integer Implements cDatabaseTables.GetTableForDisplayArray
        Return ObjInner.GetTableForDisplayArray(TableKey, FieldKeyList, GroupName, TableVersion, FieldsKeysIncluded, NumberRecords, TableData)
    End Function
    ''' <summary>
    ''' sepChar defaults to a comma in this declaration. Callers bound through cDatabaseTables get
    ''' that interface's default, and the wrapper always forwards an explicit value.
    ''' </summary>
    Private Function GetTableForDisplayCSVFile(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, ByRef TableVersion As Integer, csvFilePath As String, Optional sepChar As String = ",") As Integer Implements cDatabaseTables.GetTableForDisplayCSVFile
        Return ObjInner.GetTableForDisplayCSVFile(TableKey, FieldKeyList, GroupName, TableVersion, csvFilePath, sepChar)
    End Function
    ''' <summary>
    ''' Like the file variant, but the CSV text comes back through the ByRef csvString instead of
    ''' being written to a path.
    ''' </summary>
    Private Function GetTableForDisplayCSVString(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, ByRef TableVersion As Integer, ByRef csvString As String, Optional sepChar As String = ",") As Integer Implements cDatabaseTables.GetTableForDisplayCSVString
        Return ObjInner.GetTableForDisplayCSVString(TableKey, FieldKeyList, GroupName, TableVersion, csvString, sepChar)
    End Function
    ''' <summary>
    ''' IncludeSchema is a by-value flag. The XML comes back in the ByRef XMLTableData along with
    ''' TableVersion.
    ''' </summary>
    Private Function GetTableForDisplayXMLString(TableKey As String, ByRef FieldKeyList() As String, GroupName As String, IncludeSchema As Boolean, ByRef TableVersion As Integer, ByRef XMLTableData As String) As Integer Implements cDatabaseTables.GetTableForDisplayXMLString
        Return ObjInner.GetTableForDisplayXMLString(TableKey, FieldKeyList, GroupName, IncludeSchema, TableVersion, XMLTableData)
    End Function
    ''' <summary>
    ''' Unlike the display-array query, this takes no FieldKeyList; the included keys come back in
    ''' FieldsKeysIncluded.
    ''' </summary>
    Private Function GetTableForEditingArray(TableKey As String, GroupName As String, ByRef TableVersion As Integer, ByRef FieldsKeysIncluded() As String, ByRef NumberRecords As Integer, ByRef TableData() As String) As Integer Implements cDatabaseTables.GetTableForEditingArray
        Return ObjInner.GetTableForEditingArray(TableKey, GroupName, TableVersion, FieldsKeysIncluded, NumberRecords, TableData)
    End Function
    Private Function GetTableForEditingCSVFile(TableKey As String, GroupName As String, ByRef TableVersion As Integer, csvFilePath As String, Optional sepChar As String = ",") As Integer Implements cDatabaseTables.GetTableForEditingCSVFile
        Return ObjInner.GetTableForEditingCSVFile(TableKey, GroupName, TableVersion, csvFilePath, sepChar)
    End Function
    Private Function GetTableForEditingCSVString(TableKey As String, GroupName As String, ByRef TableVersion As Integer, ByRef csvString As String, Optional sepChar As String = ",") As Integer Implements cDatabaseTables.GetTableForEditingCSVString
        Return ObjInner.GetTableForEditingCSVString(TableKey, GroupName, TableVersion, csvString, sepChar)
    End Function
    ''' <summary>
    ''' The list is an input, yet it is declared ByRef and passed on ByRef, so the inner call could
    ''' replace the caller's array.
    ''' </summary>
    Private Function SetLoadCasesSelectedForDisplay(ByRef LoadCaseList() As String) As Integer Implements cDatabaseTables.SetLoadCasesSelectedForDisplay
        Return ObjInner.SetLoadCasesSelectedForDisplay(LoadCaseList)
    End Function
    Private Function SetLoadCombinationsSelectedForDisplay(ByRef LoadCombinationList() As String) As Integer Implements cDatabaseTables.SetLoadCombinationsSelectedForDisplay
        Return ObjInner.SetLoadCombinationsSelectedForDisplay(LoadCombinationList)
    End Function
    Private Function SetLoadPatternsSelectedForDisplay(ByRef LoadPatternList() As String) As Integer Implements cDatabaseTables.SetLoadPatternsSelectedForDisplay
        Return ObjInner.SetLoadPatternsSelectedForDisplay(LoadPatternList)
    End Function
    ''' <summary>
    ''' NumberRecords is by value here, while TableVersion, FieldsKeysIncluded and TableData stay
    ''' ByRef. The count the caller passes is forwarded as given, with no check against the array
    ''' length.
    ''' </summary>
    Private Function SetTableForEditingArray(TableKey As String, ByRef TableVersion As Integer, ByRef FieldsKeysIncluded() As String, NumberRecords As Integer, ByRef TableData() As String) As Integer Implements cDatabaseTables.SetTableForEditingArray
        Return ObjInner.SetTableForEditingArray(TableKey, TableVersion, FieldsKeysIncluded, NumberRecords, TableData)
    End Function
    Private Function SetTableForEditingCSVFile(TableKey As String, ByRef TableVersion As Integer, csvFilePath As String, Optional sepChar As String = ",") As Integer Implements cDatabaseTables.SetTableForEditingCSVFile
        Return ObjInner.SetTableForEditingCSVFile(TableKey, TableVersion, csvFilePath, sepChar)
    End Function
    ''' <summary>
    ''' csvString is ByRef in this setter as well, so the caller's variable is passed through rather
    ''' than a copy.
    ''' </summary>
    Private Function SetTableForEditingCSVString(TableKey As String, ByRef TableVersion As Integer, ByRef csvString As String, Optional sepChar As String = ",") As Integer Implements cDatabaseTables.SetTableForEditingCSVString
        Return ObjInner.SetTableForEditingCSVString(TableKey, TableVersion, csvString, sepChar)
    End Function
    ''' <summary>
    ''' WindowHandle is an Integer forwarded untouched. TableKeyList is ByRef like the other list
    ''' inputs.
    ''' </summary>
    Private Function ShowTablesInExcel(ByRef TableKeyList() As String, WindowHandle As Integer) As Integer Implements cDatabaseTables.ShowTablesInExcel
        Return ObjInner.ShowTablesInExcel(TableKeyList, WindowHandle)
    End Function
    Private Function GetObsoleteTableKeyList(ByRef NumberTableKeys As Integer, ByRef TableKeyList() As String, ByRef NotesList() As String) As Integer Implements cDatabaseTables.GetObsoleteTableKeyList
        Return ObjInner.GetObsoleteTableKeyList(NumberTableKeys, TableKeyList, NotesList)
    End Function
    ''' <summary>
    ''' Eighteen ByRef outputs forwarded positionally. Many are adjacent Integers, so any edit must
    ''' keep the order exactly aligned with the inner signature.
    ''' </summary>
    Private Function GetTableOutputOptionsForDisplay(ByRef BaseReactionGX As Double, ByRef BaseReactionGY As Double, ByRef BaseReactionGZ As Double, ByRef IsAllModes As Boolean, ByRef StartMode As Integer, ByRef EndMode As Integer, ByRef IsAllBucklingModes As Boolean, ByRef StartBucklingMode As Integer, ByRef EndBucklingMode As Integer, ByRef ModalHistory As Integer, ByRef DirectHistory As Integer, ByRef NonlinearStatic As Integer, ByRef MultistepStatic As Integer, ByRef SteadyState As Integer, ByRef SteadyStateOption As Integer, ByRef PowerSpectralDensity As Integer, ByRef Combo As Integer, ByRef BridgeDesign As Integer) As Integer Implements cDatabaseTables.GetTableOutputOptionsForDisplay
        Return ObjInner.GetTableOutputOptionsForDisplay(BaseReactionGX, BaseReactionGY, BaseReactionGZ, IsAllModes, StartMode, EndMode, IsAllBucklingModes, StartBucklingMode, EndBucklingMode, ModalHistory, DirectHistory, NonlinearStatic, MultistepStatic, SteadyState, SteadyStateOption, PowerSpectralDensity, Combo, BridgeDesign)
    End Function
    ''' <summary>
    ''' By-value mirror of the getter above, with the same eighteen values in the same order.
    ''' </summary>
    Private Function SetTableOutputOptionsForDisplay(BaseReactionGX As Double, BaseReactionGY As Double, BaseReactionGZ As Double, IsAllModes As Boolean, StartMode As Integer, EndMode As Integer, IsAllBucklingModes As Boolean, StartBucklingMode As Integer, EndBucklingMode As Integer, ModalHistory As Integer, DirectHistory As Integer, NonlinearStatic As Integer, MultistepStatic As Integer, SteadyState As Integer, SteadyStateOption As Integer, PowerSpectralDensity As Integer, Combo As Integer, BridgeDesign As Integer) As Integer Implements cDatabaseTables.SetTableOutputOptionsForDisplay
        Return ObjInner.SetTableOutputOptionsForDisplay(BaseReactionGX, BaseReactionGY, BaseReactionGZ, IsAllModes, StartMode, EndMode, IsAllBucklingModes, StartBucklingMode, EndBucklingMode, ModalHistory, DirectHistory, NonlinearStatic, MultistepStatic, SteadyState, SteadyStateOption, PowerSpectralDensity, Combo, BridgeDesign)
    End Function
    ''' <summary>
    ''' The getters for generalized displacements, section cuts and named sets all share one shape:
    ''' a ByRef count followed by a ByRef name array.
    ''' </summary>
    Private Function GetGeneralizedDisplacementsSelectedForDisplay(ByRef NumberSelectedGeneralizedDisplacements As Integer, ByRef GeneralizedDisplacementList() As String) As Integer Implements cDatabaseTables.GetGeneralizedDisplacementsSelectedForDisplay
        Return ObjInner.GetGeneralizedDisplacementsSelectedForDisplay(NumberSelectedGeneralizedDisplacements, GeneralizedDisplacementList)
    End Function
    Private Function GetSectionCutsSelectedForDisplay(ByRef NumberSelectedSectionCuts As Integer, ByRef SectionCutList() As String) As Integer Implements cDatabaseTables.GetSectionCutsSelectedForDisplay
        Return ObjInner.GetSectionCutsSelectedForDisplay(NumberSelectedSectionCuts, SectionCutList)
    End Function
    Private Function GetElementVirtualWorkNamedSetsSelectedForDisplay(ByRef NumberSelectedElementVirtualWorkNamedSets As Integer, ByRef ElementVirtualWorkNamedSetList() As String) As Integer Implements cDatabaseTables.GetElementVirtualWorkNamedSetsSelectedForDisplay
        Return ObjInner.GetElementVirtualWorkNamedSetsSelectedForDisplay(NumberSelectedElementVirtualWorkNamedSets, ElementVirtualWorkNamedSetList)
    End Function
    Private Function GetPushoverNamedSetsSelectedForDisplay(ByRef NumberSelectedPushoverNamedSets As Integer, ByRef PushoverNamedSetList() As String) As Integer Implements cDatabaseTables.GetPushoverNamedSetsSelectedForDisplay
        Return ObjInner.GetPushoverNamedSetsSelectedForDisplay(NumberSelectedPushoverNamedSets, PushoverNamedSetList)
    End Function
    Private Function GetJointResponseSpectraNamedSetsSelectedForDisplay(ByRef NumberSelectedJointResponseSpectraNamedSets As Integer, ByRef JointResponseSpectraNamedSetList() As String) As Integer Implements cDatabaseTables.GetJointResponseSpectraNamedSetsSelectedForDisplay
        Return ObjInner.GetJointResponseSpectraNamedSetsSelectedForDisplay(NumberSelectedJointResponseSpectraNamedSets, JointResponseSpectraNamedSetList)
    End Function
    Private Function GetPlotFunctionTracesNamedSetsSelectedForDisplay(ByRef NumberSelectedPlotFunctionTracesNamedSets As Integer, ByRef PlotFunctionTracesNamedSetList() As String) As Integer Implements cDatabaseTables.GetPlotFunctionTracesNamedSetsSelectedForDisplay
        Return ObjInner.GetPlotFunctionTracesNamedSetsSelectedForDisplay(NumberSelectedPlotFunctionTracesNamedSets, PlotFunctionTracesNamedSetList)
    End Function
    ''' <summary>
    ''' The matching setters take only the ByRef list and return the inner status.
    ''' </summary>
    Private Function SetGeneralizedDisplacementsSelectedForDisplay(ByRef GeneralizedDisplacementList() As String) As Integer Implements cDatabaseTables.SetGeneralizedDisplacementsSelectedForDisplay
        Return ObjInner.SetGeneralizedDisplacementsSelectedForDisplay(GeneralizedDisplacementList)
    End Function
    Private Function SetSectionCutsSelectedForDisplay(ByRef SectionCutList() As String) As Integer Implements cDatabaseTables.SetSectionCutsSelectedForDisplay
        Return ObjInner.SetSectionCutsSelectedForDisplay(SectionCutList)
    End Function
    Private Function SetElementVirtualWorkNamedSetsSelectedForDisplay(ByRef ElementVirtualWorkNamedSetList() As String) As Integer Implements cDatabaseTables.SetElementVirtualWorkNamedSetsSelectedForDisplay
        Return ObjInner.SetElementVirtualWorkNamedSetsSelectedForDisplay(ElementVirtualWorkNamedSetList)
    End Function
    Private Function SetPushoverNamedSetsSelectedForDisplay(ByRef PushoverNamedSetList() As String) As Integer Implements cDatabaseTables.SetPushoverNamedSetsSelectedForDisplay
        Return ObjInner.SetPushoverNamedSetsSelectedForDisplay(PushoverNamedSetList)
    End Function
    Private Function SetJointResponseSpectraNamedSetsSelectedForDisplay(ByRef JointResponseSpectraNamedSetList() As String) As Integer Implements cDatabaseTables.SetJointResponseSpectraNamedSetsSelectedForDisplay
        Return ObjInner.SetJointResponseSpectraNamedSetsSelectedForDisplay(JointResponseSpectraNamedSetList)
    End Function
    Private Function SetPlotFunctionTracesNamedSetsSelectedForDisplay(ByRef PlotFunctionTracesNamedSetList() As String) As Integer Implements cDatabaseTables.SetPlotFunctionTracesNamedSetsSelectedForDisplay
        Return ObjInner.SetPlotFunctionTracesNamedSetsSelectedForDisplay(PlotFunctionTracesNamedSetList)
    End Function
    ''' <summary>
    ''' A different option set from the table output options: it has a user base reaction location
    ''' flag and omits the steady-state, spectral, bridge and GX/GY/GZ fields.
    ''' </summary>
    Private Function GetOutputOptionsForDisplay(ByRef IsUserBaseReactionLocation As Boolean, ByRef UserBaseReactionX As Double, ByRef UserBaseReactionY As Double, ByRef UserBaseReactionZ As Double, ByRef IsAllModes As Boolean, ByRef StartMode As Integer, ByRef EndMode As Integer, ByRef IsAllBucklingModes As Boolean, ByRef StartBucklingMode As Integer, ByRef EndBucklingMode As Integer, ByRef MultistepStatic As Integer, ByRef NonlinearStatic As Integer, ByRef ModalHistory As Integer, ByRef DirectHistory As Integer, ByRef Combo As Integer) As Integer Implements cDatabaseTables.GetOutputOptionsForDisplay
        Return ObjInner.GetOutputOptionsForDisplay(IsUserBaseReactionLocation, UserBaseReactionX, UserBaseReactionY, UserBaseReactionZ, IsAllModes, StartMode, EndMode, IsAllBucklingModes, StartBucklingMode, EndBucklingMode, MultistepStatic, NonlinearStatic, ModalHistory, DirectHistory, Combo)
    End Function
    ''' <summary>
    ''' Setter for the same fifteen values, in the same order as its getter.
    ''' </summary>
    Private Function SetOutputOptionsForDisplay(IsUserBaseReactionLocation As Boolean, UserBaseReactionX As Double, UserBaseReactionY As Double, UserBaseReactionZ As Double, IsAllModes As Boolean, StartMode As Integer, EndMode As Integer, IsAllBucklingModes As Boolean, StartBucklingMode As Integer, EndBucklingMode As Integer, MultistepStatic As Integer, NonlinearStatic As Integer, ModalHistory As Integer, DirectHistory As Integer, Combo As Integer) As Integer Implements cDatabaseTables.SetOutputOptionsForDisplay
        Return ObjInner.SetOutputOptionsForDisplay(IsUserBaseReactionLocation, UserBaseReactionX, UserBaseReactionY, UserBaseReactionZ, IsAllModes, StartMode, EndMode, IsAllBucklingModes, StartBucklingMode, EndBucklingMode, MultistepStatic, NonlinearStatic, ModalHistory, DirectHistory, Combo)
    End Function
    ''' <summary>
    ''' Construction stores nothing here; all delegation relies on the ObjInner that cWrapper
    ''' provides.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
