''' <summary>
''' Wraps the design parts of a program API (concrete shell, concrete slab, design strip, shear
''' wall) so that each interface is served by forwarding every call to an inner object held by the
''' cWrapper base and returning that call's Integer result unchanged. Parent wrappers hand out child
''' wrappers through read-only properties that build the child on first read, from the inner
''' object's matching property and the parent's OAPIVersionNumberGUI, then keep it in a field for
''' every later read. Some members first call a version check. When it returns True, methods return
''' -99 and properties return Nothing without touching the inner object.
''' </summary>
Friend Class wDConcShellEurocode_2_2004
    Inherits cWrapper(Of cDConcShellEurocode_2_2004)
    Implements cDConcShellEurocode_2_2004
    ''' <summary>
    ''' Item picks the preference, Value receives its number, and the Integer result is whatever the
    ''' inner GetPreference returns.
    ''' </summary>
    Private Function GetPreference(Item As Integer, ByRef Value As Double) As Integer Implements cDConcShellEurocode_2_2004.GetPreference
        GetPreference = ObjInner.GetPreference(Item, Value)
    End Function
    ''' <summary>
    ''' No version check here or in GetPreference, so both calls always reach the inner object.
    ''' </summary>
    Private Function SetPreference(Item As Integer, Value As Double) As Integer Implements cDConcShellEurocode_2_2004.SetPreference
        SetPreference = ObjInner.SetPreference(Item, Value)
    End Function
    ''' <summary>
    ''' Every wrapper in this file is built this way, and parents pass their own
    ''' OAPIVersionNumberGUI as version, so a child carries the same version value as the parent
    ''' that made it.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Concrete shell design entry point. It offers code-specific preference objects, design requests
''' and the design actions, with each child wrapper created lazily and cached per instance.
''' </summary>
Friend Class wDesignConcreteShell
    Inherits cWrapper(Of cDesignConcreteShell)
    Implements cDesignConcreteShell
    ''' <summary>
    ''' Stays Nothing until Eurocode_2_2004 is first read. After that it holds the one wrapper
    ''' returned by every later read of this instance.
    ''' </summary>
    Dim m_Eurocode_2_2004 As wDConcShellEurocode_2_2004
    Private ReadOnly Property Eurocode_2_2004 As cDConcShellEurocode_2_2004 Implements cDesignConcreteShell.Eurocode_2_2004
        Get
            ' Unlike the ACI350_20 and DesignRequest properties, this one has no version check, so
            ' once built it is always returned.
            If Me.m_Eurocode_2_2004 IsNot Nothing Then
                Return Me.m_Eurocode_2_2004
            End If
            ' The child wraps the result of SafeProp on the inner object's Eurocode_2_2004
            ' property and receives this wrapper's version value.
            Me.m_Eurocode_2_2004 = New wDConcShellEurocode_2_2004(Me.SafeProp(Function(t) t.Eurocode_2_2004), Me.OAPIVersionNumberGUI)
            Return Me.m_Eurocode_2_2004
        End Get
    End Property
    ''' <summary>
    ''' Filled on the first read of ACI350_20 that passes the version check, then reused.
    ''' </summary>
    Dim m_ACI350_20 As wDConcShellACI350_20
    Private ReadOnly Property ACI350_20 As cDConcShellACI350_20 Implements cDesignConcreteShell.ACI350_20
        Get
            ' The check comes before the cache test, so whenever it returns True the property
            ' yields Nothing even if a wrapper was cached earlier. Callers must test the result
            ' for Nothing before using it.
            If Me.CheckVersionProperty(2.002, 2.002, 2.002, 0, 0) Then Return Nothing
            If Me.m_ACI350_20 IsNot Nothing Then
                Return Me.m_ACI350_20
            End If
            ' Built once and cached, in the same way as the Eurocode_2_2004 child, from SafeProp
            ' on the inner object's ACI350_20 property.
            Me.m_ACI350_20 = New wDConcShellACI350_20(Me.SafeProp(Function(t) t.ACI350_20), Me.OAPIVersionNumberGUI)
            Return Me.m_ACI350_20
        End Get
    End Property
    Dim m_DesignRequest As wDConcreteShellDesignRequest
    Private ReadOnly Property DesignRequest As cDConcreteShellDesignRequest Implements cDesignConcreteShell.DesignRequest
        Get
            ' Same order as in ACI350_20: a True check returns Nothing before any cached wrapper
            ' is looked at.
            If Me.CheckVersionProperty(2.002, 2.002, 2.002, 0, 0) Then Return Nothing
            If Me.m_DesignRequest IsNot Nothing Then
                Return Me.m_DesignRequest
            End If
            ' Later reads that pass the check return this same instance, so design requests are
            ' always reached through one wrapper per shell wrapper.
            Me.m_DesignRequest = New wDConcreteShellDesignRequest(Me.SafeProp(Function(t) t.DesignRequest), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignRequest
        End Get
    End Property
    ''' <summary>
    ''' CodeName is filled by the inner call. There is no version check on GetCode or SetCode.
    ''' </summary>
    Private Function GetCode(ByRef CodeName As String) As Integer Implements cDesignConcreteShell.GetCode
        GetCode = ObjInner.GetCode(CodeName)
    End Function
    Private Function SetCode(CodeName As String) As Integer Implements cDesignConcreteShell.SetCode
        SetCode = ObjInner.SetCode(CodeName)
    End Function
    ''' <summary>
    ''' StartDesign, ResetOverwrites and DeleteResults all use the same version-check arguments as
    ''' the two guarded properties above.
    ''' </summary>
    Private Function StartDesign() As Integer Implements cDesignConcreteShell.StartDesign
        ' When the check returns True, the method returns -99 at once and the inner StartDesign is
        ' never called. Any other result comes straight from the inner call.
        If Me.CheckVersionMethod(2.002, 2.002, 2.002, 0, 0) Then Return -99
        StartDesign = ObjInner.StartDesign()
    End Function
    Private Function ResetOverwrites() As Integer Implements cDesignConcreteShell.ResetOverwrites
        ' Guarded like StartDesign, so a True check gives -99 and leaves the inner object
        ' untouched.
        If Me.CheckVersionMethod(2.002, 2.002, 2.002, 0, 0) Then Return -99
        ResetOverwrites = ObjInner.ResetOverwrites()
    End Function
    Private Function DeleteResults() As Integer Implements cDesignConcreteShell.DeleteResults
        ' Same guard again. The inner DeleteResults runs only when the check returns False.
        If Me.CheckVersionMethod(2.002, 2.002, 2.002, 0, 0) Then Return -99
        DeleteResults = ObjInner.DeleteResults()
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Read-only preference access for concrete slab design. Each Item comes back both as text and as a
''' number, filled by the inner call.
''' </summary>
Friend Class wDConcSlabACI318_14
    Inherits cWrapper(Of cDConcSlabACI318_14)
    Implements cDConcSlabACI318_14
    ''' <summary>
    ''' Both outputs are passed straight to the inner call. The wrapper neither sets nor clears them
    ''' beforehand.
    ''' </summary>
    Private Function GetPreference(Item As Integer, ByRef textValue As String, ByRef numericValue As Double) As Integer Implements cDConcSlabACI318_14.GetPreference
        GetPreference = ObjInner.GetPreference(Item, textValue, numericValue)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Same shape as the ACI318_14 wrapper: a single forwarded GetPreference with text and numeric
''' outputs.
''' </summary>
Friend Class wDConcSlabACI318_19
    Inherits cWrapper(Of cDConcSlabACI318_19)
    Implements cDConcSlabACI318_19
    Private Function GetPreference(Item As Integer, ByRef textValue As String, ByRef numericValue As Double) As Integer Implements cDConcSlabACI318_19.GetPreference
        GetPreference = ObjInner.GetPreference(Item, textValue, numericValue)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Concrete slab design entry point. It hands out the ACI318_14 preference wrapper and the design
''' strip wrapper lazily, and forwards result queries and the design start.
''' </summary>
Friend Class wDesignConcreteSlab
    Inherits cWrapper(Of cDesignConcreteSlab)
    Implements cDesignConcreteSlab
    ''' <summary>
    ''' Nothing until ACI318_14 is first read, then the shared instance. The property has no version
    ''' check.
    ''' </summary>
    Dim m_ACI318_14 As wDConcSlabACI318_14
    Private ReadOnly Property ACI318_14 As cDConcSlabACI318_14 Implements cDesignConcreteSlab.ACI318_14
        Get
            If Me.m_ACI318_14 IsNot Nothing Then
                Return Me.m_ACI318_14
            End If
            Me.m_ACI318_14 = New wDConcSlabACI318_14(Me.SafeProp(Function(t) t.ACI318_14), Me.OAPIVersionNumberGUI)
            Return Me.m_ACI318_14
        End Get
    End Property
    ''' <summary>
    ''' Cached design strip wrapper, created on the first read of DesignStrip and reused for every
    ''' later read of this instance.
    ''' </summary>
    Dim m_DesignStrip As wDesignStrip
    Private ReadOnly Property DesignStrip As cDesignStrip Implements cDesignConcreteSlab.DesignStrip
        Get
            If Me.m_DesignStrip IsNot Nothing Then
                Return Me.m_DesignStrip
            End If
            Me.m_DesignStrip = New wDesignStrip(Me.SafeProp(Function(t) t.DesignStrip), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignStrip
        End Get
    End Property
    ''' <summary>
    ''' Each output array is forwarded in declared order. The wrapper does not size or validate any
    ''' of them, so their lengths and contents are whatever the inner call leaves.
    ''' </summary>
    Private Function GetFlexureAndShear(ByRef StoryName() As String, ByRef DesignStripName() As String, ByRef Station() As Double, ByRef ConcWidth() As Double, ByRef FTopCombo() As String, ByRef FTopMoment() As Double, ByRef FTopArea() As Double, ByRef FTopAMin() As Double, ByRef FBotCombo() As String, ByRef FBotMoment() As Double, ByRef FBotArea() As Double, ByRef FBotAMin() As Double, ByRef AxialForce() As Double, ByRef VCombo() As String, ByRef VForce() As Double, ByRef VArea() As Double, ByRef Status() As String, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef Layer() As String) As Integer Implements cDesignConcreteSlab.GetFlexureAndShear
        GetFlexureAndShear = ObjInner.GetFlexureAndShear(StoryName, DesignStripName, Station, ConcWidth, FTopCombo, FTopMoment, FTopArea, FTopAMin, FBotCombo, FBotMoment, FBotArea, FBotAMin, AxialForce, VCombo, VForce, VArea, Status, GlobalX, GlobalY, Layer)
    End Function
    ''' <summary>
    ''' Pure pass-through with no version check. The Integer result is the inner call's result.
    ''' </summary>
    Private Function GetSummaryResultsFlexureAndShear(ByRef StoryName() As String, ByRef DesignStripName() As String, ByRef SpanID() As String, ByRef Location() As String, ByRef FTopCombo() As String, ByRef FTopMoment() As Double, ByRef FTopArea() As Double, ByRef FBotCombo() As String, ByRef FBotMoment() As Double, ByRef FBotArea() As Double, ByRef VCombo() As String, ByRef VForce() As Double, ByRef VArea() As Double, ByRef Status() As String, ByRef Layer() As String) As Integer Implements cDesignConcreteSlab.GetSummaryResultsFlexureAndShear
        GetSummaryResultsFlexureAndShear = ObjInner.GetSummaryResultsFlexureAndShear(StoryName, DesignStripName, SpanID, Location, FTopCombo, FTopMoment, FTopArea, FBotCombo, FBotMoment, FBotArea, VCombo, VForce, VArea, Status, Layer)
    End Function
    ''' <summary>
    ''' Also unguarded. Arguments are forwarded in the same order as declared.
    ''' </summary>
    Private Function GetSummaryResultsSpanDefinition(ByRef StoryName() As String, ByRef DesignStripName() As String, ByRef SpanID() As String, ByRef SpanLength() As Double, ByRef StartDist() As Double, ByRef EndDist() As Double, ByRef GlobalX1() As Double, ByRef GlobalY1() As Double, ByRef GlobalX2() As Double, ByRef GlobalY2() As Double) As Integer Implements cDesignConcreteSlab.GetSummaryResultsSpanDefinition
        GetSummaryResultsSpanDefinition = ObjInner.GetSummaryResultsSpanDefinition(StoryName, DesignStripName, SpanID, SpanLength, StartDist, EndDist, GlobalX1, GlobalY1, GlobalX2, GlobalY2)
    End Function
    Private Function StartSlabDesign() As Integer Implements cDesignConcreteSlab.StartSlabDesign
        ' This guard uses different arguments from the shell design methods. When it returns True
        ' the result is -99 and no slab design is started.
        If Me.CheckVersionMethod(1.018, 0, 0, 1.018, 1.018) Then Return -99
        StartSlabDesign = ObjInner.StartSlabDesign()
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Design strip management: renaming, deleting, listing and reading strip geometry, plus GUID
''' access. Only the GUID calls and GetDesignStrip_1 are version-checked.
''' </summary>
Friend Class wDesignStrip
    Inherits cWrapper(Of cDesignStrip)
    Implements cDesignStrip
    Private Function ChangeName(Name As String, NewName As String) As Integer Implements cDesignStrip.ChangeName
        ChangeName = ObjInner.ChangeName(Name, NewName)
    End Function
    ''' <summary>
    ''' Name is forwarded unchanged. Any failure shows up only in the returned Integer.
    ''' </summary>
    Private Function Delete(Name As String) As Integer Implements cDesignStrip.Delete
        Delete = ObjInner.Delete(Name)
    End Function
    ''' <summary>
    ''' Unguarded variant. GetDesignStrip_1 takes the same arguments plus DesignType, but is gated
    ''' by a version check.
    ''' </summary>
    Private Function GetDesignStrip(Name As String, ByRef Point() As String, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef GlobalZ() As Double, ByRef WBLeft() As Double, ByRef WBRight() As Double, ByRef WALeft() As Double, ByRef WARight() As Double, ByRef AutoWiden() As Boolean) As Integer Implements cDesignStrip.GetDesignStrip
        GetDesignStrip = ObjInner.GetDesignStrip(Name, Point, GlobalX, GlobalY, GlobalZ, WBLeft, WBRight, WALeft, WARight, AutoWiden)
    End Function
    Private Function GetGUID(Name As String, ByRef GUID As String) As Integer Implements cDesignStrip.GetGUID
        ' GetGUID and SetGUID share these check arguments, so both are either forwarded or both
        ' return -99.
        If Me.CheckVersionMethod(1.005, 0, 0, 1.005, 0) Then Return -99
        GetGUID = ObjInner.GetGUID(Name, GUID)
    End Function
    ''' <summary>
    ''' NumberNames and MyName are filled by the inner call. The wrapper does not relate the count
    ''' to the array length.
    ''' </summary>
    Private Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer Implements cDesignStrip.GetNameList
        GetNameList = ObjInner.GetNameList(NumberNames, MyName)
    End Function
    Private Function GetDesignStrip_1(Name As String, ByRef DesignType As Integer, ByRef Point() As String, ByRef GlobalX() As Double, ByRef GlobalY() As Double, ByRef GlobalZ() As Double, ByRef WBLeft() As Double, ByRef WBRight() As Double, ByRef WALeft() As Double, ByRef WARight() As Double, ByRef AutoWiden() As Boolean) As Integer Implements cDesignStrip.GetDesignStrip_1
        ' When the check returns True, callers receive -99 and none of the ByRef outputs are
        ' written by the inner call.
        If Me.CheckVersionMethod(1.001, 0, 0, 1.001, 0) Then Return -99
        GetDesignStrip_1 = ObjInner.GetDesignStrip_1(Name, DesignType, Point, GlobalX, GlobalY, GlobalZ, WBLeft, WBRight, WALeft, WARight, AutoWiden)
    End Function
    ''' <summary>
    ''' The optional GUID is forwarded as given, default included. The wrapper does not interpret
    ''' it.
    ''' </summary>
    Private Function SetGUID(Name As String, Optional GUID As String = "") As Integer Implements cDesignStrip.SetGUID
        If Me.CheckVersionMethod(1.005, 0, 0, 1.005, 0) Then Return -99
        SetGUID = ObjInner.SetGUID(Name, GUID)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Shear wall design results and rebar preferences, forwarded to the inner object. Only
''' SetComboStrength is version-checked.
''' </summary>
Friend Class wDesignShearWall
    Inherits cWrapper(Of cDesignShearWall)
    Implements cDesignShearWall
    ''' <summary>
    ''' Every output array goes to the inner call in the order declared. Nothing is allocated,
    ''' checked or trimmed here.
    ''' </summary>
    Private Function GetPierSummaryResults(ByRef Story() As String, ByRef PierLabel() As String, ByRef Station() As String, ByRef DesignType() As String, ByRef PierSecType() As String, ByRef EdgeBar() As String, ByRef EndBar() As String, ByRef BarSpacing() As Double, ByRef ReinfPercent() As Double, ByRef CurrPercent() As Double, ByRef DCRatio() As Double, ByRef PierLeg() As String, ByRef LegX1() As Double, ByRef LegY1() As Double, ByRef LegX2() As Double, ByRef LegY2() As Double, ByRef EdgeLeft() As Double, ByRef EdgeRight() As Double, ByRef AsLeft() As Double, ByRef AsRight() As Double, ByRef ShearAv() As Double, ByRef StressCompLeft() As Double, ByRef StressCompRight() As Double, ByRef StressLimitLeft() As Double, ByRef StressLimitRight() As Double, ByRef CDepthLeft() As Double, ByRef CLimitLeft() As Double, ByRef CDepthRight() As Double, ByRef CLimitRight() As Double, ByRef InelasticRotDemand() As Double, ByRef InelasticRotCapacity() As Double, ByRef NormCompStress() As Double, ByRef NormCompStressLimit() As Double, ByRef CDepth() As Double, ByRef BZoneL() As Double, ByRef BZoneR() As Double, ByRef BZoneLength() As Double, ByRef WarnMsg() As String, ByRef ErrMsg() As String) As Integer Implements cDesignShearWall.GetPierSummaryResults
        GetPierSummaryResults = ObjInner.GetPierSummaryResults(Story, PierLabel, Station, DesignType, PierSecType, EdgeBar, EndBar, BarSpacing, ReinfPercent, CurrPercent, DCRatio, PierLeg, LegX1, LegY1, LegX2, LegY2, EdgeLeft, EdgeRight, AsLeft, AsRight, ShearAv, StressCompLeft, StressCompRight, StressLimitLeft, StressLimitRight, CDepthLeft, CLimitLeft, CDepthRight, CLimitRight, InelasticRotDemand, InelasticRotCapacity, NormCompStress, NormCompStressLimit, CDepth, BZoneL, BZoneR, BZoneLength, WarnMsg, ErrMsg)
    End Function
    ''' <summary>
    ''' Straight pass-through of all rebar output arrays. The result is the inner call's Integer.
    ''' </summary>
    Private Function GetRebar(ByRef AreaObjName() As String, ByRef StoryName() As String, ByRef PierLabel() As String, ByRef StationLocation() As String, ByRef LegID() As String, ByRef LeftX1() As Double, ByRef LeftY1() As Double, ByRef RightX2() As Double, ByRef RightY2() As Double, ByRef Length() As Double, ByRef Thickness() As Double, ByRef fc() As Double, ByRef fy() As Double, ByRef fys() As Double, ByRef Flexural() As String, ByRef ShearAndConfinement() As String) As Integer Implements cDesignShearWall.GetRebar
        GetRebar = ObjInner.GetRebar(AreaObjName, StoryName, PierLabel, StationLocation, LegID, LeftX1, LeftY1, RightX2, RightY2, Length, Thickness, fc, fy, fys, Flexural, ShearAndConfinement)
    End Function
    ''' <summary>
    ''' Spandrel results are forwarded the same way as the pier results above, without a version
    ''' check.
    ''' </summary>
    Private Function GetSpandrelSummaryResults(ByRef Story() As String, ByRef Spandrel() As String, ByRef Station() As String, ByRef TopRebar() As Double, ByRef TopRebarRatio() As Double, ByRef TopRebarCombo() As String, ByRef MuTop() As Double, ByRef BotRebar() As Double, ByRef BotRebarRatio() As Double, ByRef BotRebarCombo() As String, ByRef MuBot() As Double, ByRef AVert() As Double, ByRef AHorz() As Double, ByRef ShearCombo() As String, ByRef Vu() As Double, ByRef ADiag() As Double, ByRef ShearDiagCombo() As String, ByRef VuDiag() As Double, ByRef WarnMsg() As String, ByRef ErrMsg() As String) As Integer Implements cDesignShearWall.GetSpandrelSummaryResults
        GetSpandrelSummaryResults = ObjInner.GetSpandrelSummaryResults(Story, Spandrel, Station, TopRebar, TopRebarRatio, TopRebarCombo, MuTop, BotRebar, BotRebarRatio, BotRebarCombo, MuBot, AVert, AHorz, ShearCombo, Vu, ADiag, ShearDiagCombo, VuDiag, WarnMsg, ErrMsg)
    End Function
    ''' <summary>
    ''' Item selects the pier rebar preference, which is returned as text in Value.
    ''' </summary>
    Private Function GetRebarPrefsPier(Item As Integer, ByRef Value As String) As Integer Implements cDesignShearWall.GetRebarPrefsPier
        GetRebarPrefsPier = ObjInner.GetRebarPrefsPier(Item, Value)
    End Function
    Private Function GetRebarPrefsSpandrel(Item As Integer, ByRef Value As String) As Integer Implements cDesignShearWall.GetRebarPrefsSpandrel
        GetRebarPrefsSpandrel = ObjInner.GetRebarPrefsSpandrel(Item, Value)
    End Function
    ''' <summary>
    ''' The only guarded member of this class. A True check returns -99, and the selection is then
    ''' left unchanged by this call.
    ''' </summary>
    Private Function SetComboStrength(Name As String, Selected As Boolean) As Integer Implements cDesignShearWall.SetComboStrength
        If Me.CheckVersionMethod(1.031, 0, 0, 1.031, 1.031) Then Return -99
        SetComboStrength = ObjInner.SetComboStrength(Name, Selected)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Preference and overwrite access for one concrete shell design code, reached only through the
''' guarded ACI350_20 property of the shell wrapper.
''' </summary>
Friend Class wDConcShellACI350_20
    Inherits cWrapper(Of cDConcShellACI350_20)
    Implements cDConcShellACI350_20
    ''' <summary>
    ''' Uses Return instead of assigning the function name. The effect is the same pass-through as
    ''' in the other wrappers.
    ''' </summary>
    Private Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer Implements cDConcShellACI350_20.GetPreference
        Return ObjInner.GetPreference(Item, Value)
    End Function
    Private Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer Implements cDConcShellACI350_20.SetPreference
        Return ObjInner.SetPreference(Item, Value)
    End Function
    ''' <summary>
    ''' ProgDet and Value are both filled by the inner call for the named item.
    ''' </summary>
    Private Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer Implements cDConcShellACI350_20.GetOverwrite
        Return ObjInner.GetOverwrite(Name, Item, Value, ProgDet)
    End Function
    ''' <summary>
    ''' When the caller omits ItemType, eItemType.Objects is forwarded. Otherwise the caller's
    ''' choice goes through unchanged.
    ''' </summary>
    Private Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer Implements cDConcShellACI350_20.SetOverwrite
        Return ObjInner.SetOverwrite(Name, Item, Value, ItemType)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
''' <summary>
''' Design request management for concrete shells, reached only through the guarded DesignRequest
''' property. Every member forwards directly with no version check of its own.
''' </summary>
Friend Class wDConcreteShellDesignRequest
    Inherits cWrapper(Of cDConcreteShellDesignRequest)
    Implements cDConcreteShellDesignRequest
    ''' <summary>
    ''' All lists and the AutoCombo flag are forwarded as given. The wrapper does not check them for
    ''' Nothing or duplicates.
    ''' </summary>
    Private Function Add(RequestName As String, GroupList() As String, ComboList() As String, AutoCombo As Boolean, AutoComboCaseList() As String) As Integer Implements cDConcreteShellDesignRequest.Add
        Return ObjInner.Add(RequestName, GroupList, ComboList, AutoCombo, AutoComboCaseList)
    End Function
    Private Function ChangeName(RequestName As String, NewRequestName As String) As Integer Implements cDConcreteShellDesignRequest.ChangeName
        Return ObjInner.ChangeName(RequestName, NewRequestName)
    End Function
    Private Function Delete(RequestName As String) As Integer Implements cDConcreteShellDesignRequest.Delete
        Return ObjInner.Delete(RequestName)
    End Function
    ''' <summary>
    ''' NumberRequest and RequestList are filled by the inner call, and the wrapper does not compare
    ''' them.
    ''' </summary>
    Private Function GetRequestList(ByRef NumberRequest As Integer, ByRef RequestList() As String) As Integer Implements cDConcreteShellDesignRequest.GetRequestList
        Return ObjInner.GetRequestList(NumberRequest, RequestList)
    End Function
    Private Function GetGroupList(RequestName As String, ByRef NumberGroup As Integer, ByRef GroupList() As String) As Integer Implements cDConcreteShellDesignRequest.GetGroupList
        Return ObjInner.GetGroupList(RequestName, NumberGroup, GroupList)
    End Function
    ''' <summary>
    ''' Group, combo and auto-combo setters take a request name plus a list and are forwarded
    ''' unchanged, in the same way as Add.
    ''' </summary>
    Private Function SetGroup(RequestName As String, GroupList() As String) As Integer Implements cDConcreteShellDesignRequest.SetGroup
        Return ObjInner.SetGroup(RequestName, GroupList)
    End Function
    Private Function GetComboList(RequestName As String, ByRef NumberCombo As Integer, ByRef ComboList() As String) As Integer Implements cDConcreteShellDesignRequest.GetComboList
        Return ObjInner.GetComboList(RequestName, NumberCombo, ComboList)
    End Function
    Private Function SetCombo(RequestName As String, ComboList() As String) As Integer Implements cDConcreteShellDesignRequest.SetCombo
        Return ObjInner.SetCombo(RequestName, ComboList)
    End Function
    ''' <summary>
    ''' Takes only the case list. Whether this also switches AutoCombo on is decided by the inner
    ''' object, not here.
    ''' </summary>
    Private Function SetAutoCombo(RequestName As String, AutoComboCaseList() As String) As Integer Implements cDConcreteShellDesignRequest.SetAutoCombo
        Return ObjInner.SetAutoCombo(RequestName, AutoComboCaseList)
    End Function
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
