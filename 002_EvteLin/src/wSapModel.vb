''' <summary>
''' Implements cSapModel by forwarding to ObjInner. Each part's wrapper is built on first read and
''' reused afterwards, with this wrapper's version number.
''' </summary>
Friend Class wSapModel
    Inherits cWrapper(Of cSapModel)
    Implements cSapModel

    ''' <summary>
    ''' Stays Nothing until DesignConcreteShell is first read. After that the same wrapper is
    ''' returned for the life of this wSapModel, so the children it caches persist as well.
    ''' </summary>
    Dim m_DesignConcreteShell As wDesignConcreteShell
    ''' <summary>
    ''' The property is Private and carries Implements, so callers reach it only through a cSapModel
    ''' reference.
    ''' </summary>
    Private ReadOnly Property DesignConcreteShell As cDesignConcreteShell Implements cSapModel.DesignConcreteShell
        Get
            ' The child gets this wrapper's version number. For example, built with version 2.001,
            ' the shell wrapper still forwards GetCode. Its StartDesign keeps the nonzero
            ' arguments 2.002, 2.002 and 2.002, finds 2.001 below all of them, and returns -99
            ' without calling the host.
            If Me.m_DesignConcreteShell Is Nothing Then Me.m_DesignConcreteShell = New wDesignConcreteShell(Me.SafeProp(Function(t) t.DesignConcreteShell), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignConcreteShell
        End Get
    End Property
    Dim m_DesignConcreteSlab As wDesignConcreteSlab
    Private ReadOnly Property DesignConcreteSlab As cDesignConcreteSlab Implements cSapModel.DesignConcreteSlab
        Get
            ' With version 1.02, the slab wrapper's StartSlabDesign check drops the zeros from
            ' (1.018, 0, 0, 1.018, 1.018). It finds 1.02 is not below 1.018 and forwards to the
            ' host.
            If Me.m_DesignConcreteSlab Is Nothing Then Me.m_DesignConcreteSlab = New wDesignConcreteSlab(Me.SafeProp(Function(t) t.DesignConcreteSlab), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignConcreteSlab
        End Get
    End Property
    Dim m_DesignShearWall As wDesignShearWall
    Private ReadOnly Property DesignShearWall As cDesignShearWall Implements cSapModel.DesignShearWall
        Get
            ' None of these getters runs a version test, so each part is handed out under any host
            ' version. Gating is left to the members of the part wrappers.
            If Me.m_DesignShearWall Is Nothing Then Me.m_DesignShearWall = New wDesignShearWall(Me.SafeProp(Function(t) t.DesignShearWall), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignShearWall
        End Get
    End Property
    Dim m_PointObj As wPointObj
    Private ReadOnly Property PointObj As cPointObj Implements cSapModel.PointObj
        Get
            ' SafeProp turns an exception from the host's property into Nothing, and TryCast in
            ' cWrapper gives Nothing for an object not of the wrapped type. In both cases the
            ' wrapper is still built and cached around Nothing, and later reads do not ask the
            ' host again.
            If Me.m_PointObj Is Nothing Then Me.m_PointObj = New wPointObj(Me.SafeProp(Function(t) t.PointObj), Me.OAPIVersionNumberGUI)
            Return Me.m_PointObj
        End Get
    End Property
    Dim m_FrameObj As wFrameObj
    Private ReadOnly Property FrameObj As cFrameObj Implements cSapModel.FrameObj
        Get
            If Me.m_FrameObj Is Nothing Then Me.m_FrameObj = New wFrameObj(Me.SafeProp(Function(t) t.FrameObj), Me.OAPIVersionNumberGUI)
            Return Me.m_FrameObj
        End Get
    End Property
    Dim m_AreaObj As wAreaObj
    Private ReadOnly Property AreaObj As cAreaObj Implements cSapModel.AreaObj
        Get
            If Me.m_AreaObj Is Nothing Then Me.m_AreaObj = New wAreaObj(Me.SafeProp(Function(t) t.AreaObj), Me.OAPIVersionNumberGUI)
            Return Me.m_AreaObj
        End Get
    End Property
    Dim m_LinkObj As wLinkObj
    Private ReadOnly Property LinkObj As cLinkObj Implements cSapModel.LinkObj
        Get
            If Me.m_LinkObj Is Nothing Then Me.m_LinkObj = New wLinkObj(Me.SafeProp(Function(t) t.LinkObj), Me.OAPIVersionNumberGUI)
            Return Me.m_LinkObj
        End Get
    End Property
    Dim m_CableObj As wCableObj
    Private ReadOnly Property CableObj As cCableObj Implements cSapModel.CableObj
        Get
            If Me.m_CableObj Is Nothing Then Me.m_CableObj = New wCableObj(Me.SafeProp(Function(t) t.CableObj), Me.OAPIVersionNumberGUI)
            Return Me.m_CableObj
        End Get
    End Property
    Dim m_TendonObj As wTendonObj
    Private ReadOnly Property TendonObj As cTendonObj Implements cSapModel.TendonObj
        Get
            If Me.m_TendonObj Is Nothing Then Me.m_TendonObj = New wTendonObj(Me.SafeProp(Function(t) t.TendonObj), Me.OAPIVersionNumberGUI)
            Return Me.m_TendonObj
        End Get
    End Property
    Dim m_PointElm As wPointElm
    Private ReadOnly Property PointElm As cPointElm Implements cSapModel.PointElm
        Get
            If Me.m_PointElm Is Nothing Then Me.m_PointElm = New wPointElm(Me.SafeProp(Function(t) t.PointElm), Me.OAPIVersionNumberGUI)
            Return Me.m_PointElm
        End Get
    End Property
    Dim m_AreaElm As wAreaElm
    Private ReadOnly Property AreaElm As cAreaElm Implements cSapModel.AreaElm
        Get
            If Me.m_AreaElm Is Nothing Then Me.m_AreaElm = New wAreaElm(Me.SafeProp(Function(t) t.AreaElm), Me.OAPIVersionNumberGUI)
            Return Me.m_AreaElm
        End Get
    End Property
    Dim m_PropArea As wPropArea
    Private ReadOnly Property PropArea As cPropArea Implements cSapModel.PropArea
        Get
            If Me.m_PropArea Is Nothing Then Me.m_PropArea = New wPropArea(Me.SafeProp(Function(t) t.PropArea), Me.OAPIVersionNumberGUI)
            Return Me.m_PropArea
        End Get
    End Property
    Dim m_PropMaterial As wPropMaterial
    Private ReadOnly Property PropMaterial As cPropMaterial Implements cSapModel.PropMaterial
        Get
            If Me.m_PropMaterial Is Nothing Then Me.m_PropMaterial = New wPropMaterial(Me.SafeProp(Function(t) t.PropMaterial), Me.OAPIVersionNumberGUI)
            Return Me.m_PropMaterial
        End Get
    End Property
    Dim m_PierLabel As wPierLabel
    Private ReadOnly Property PierLabel As cPierLabel Implements cSapModel.PierLabel
        Get
            If Me.m_PierLabel Is Nothing Then Me.m_PierLabel = New wPierLabel(Me.SafeProp(Function(t) t.PierLabel), Me.OAPIVersionNumberGUI)
            Return Me.m_PierLabel
        End Get
    End Property
    Dim m_SpandrelLabel As wSpandrelLabel
    Private ReadOnly Property SpandrelLabel As cSpandrelLabel Implements cSapModel.SpandrelLabel
        Get
            If Me.m_SpandrelLabel Is Nothing Then Me.m_SpandrelLabel = New wSpandrelLabel(Me.SafeProp(Function(t) t.SpandrelLabel), Me.OAPIVersionNumberGUI)
            Return Me.m_SpandrelLabel
        End Get
    End Property
    Dim m_GroupDef As wGroup
    Private ReadOnly Property GroupDef As cGroup Implements cSapModel.GroupDef
        Get
            If Me.m_GroupDef Is Nothing Then Me.m_GroupDef = New wGroup(Me.SafeProp(Function(t) t.GroupDef), Me.OAPIVersionNumberGUI)
            Return Me.m_GroupDef
        End Get
    End Property
    Dim m_Results As wAnalysisResults
    Private ReadOnly Property Results As cAnalysisResults Implements cSapModel.Results
        Get
            If Me.m_Results Is Nothing Then Me.m_Results = New wAnalysisResults(Me.SafeProp(Function(t) t.Results), Me.OAPIVersionNumberGUI)
            Return Me.m_Results
        End Get
    End Property
    Dim m_Analyze As wAnalyze
    Private ReadOnly Property Analyze As cAnalyze Implements cSapModel.Analyze
        Get
            If Me.m_Analyze Is Nothing Then Me.m_Analyze = New wAnalyze(Me.SafeProp(Function(t) t.Analyze), Me.OAPIVersionNumberGUI)
            Return Me.m_Analyze
        End Get
    End Property
    Dim m_DatabaseTables As wDatabaseTables
    Private ReadOnly Property DatabaseTables As cDatabaseTables Implements cSapModel.DatabaseTables
        Get
            ' DatabaseTables follows the same pattern as the parts above. The three unit methods
            ' below are the only members in this class that call ObjInner directly rather than
            ' through SafeProp.
            If Me.m_DatabaseTables Is Nothing Then Me.m_DatabaseTables = New wDatabaseTables(Me.SafeProp(Function(t) t.DatabaseTables), Me.OAPIVersionNumberGUI)
            Return Me.m_DatabaseTables
        End Get
    End Property
    ''' <summary>
    ''' Forwards without SafeProp or a version test, so an exception from the host reaches the
    ''' caller unchanged, and the eUnits value is returned as the host gives it.
    ''' </summary>
    Private Function GetPresentUnits() As eUnits Implements cSapModel.GetPresentUnits
        Return ObjInner.GetPresentUnits()
    End Function
    ''' <summary>
    ''' The host's Integer status is returned as is. Nothing here records the new units, so later
    ''' GetPresentUnits calls ask the host again.
    ''' </summary>
    Private Function SetPresentUnits(ByVal Units As eUnits) As Integer Implements cSapModel.SetPresentUnits
        Return ObjInner.SetPresentUnits(Units)
    End Function
    Private Function GetDatabaseUnits() As eUnits Implements cSapModel.GetDatabaseUnits
        Return ObjInner.GetDatabaseUnits()
    End Function

    ''' <summary>
    ''' The version given here is stored by cWrapper and passed to every part wrapper this instance
    ''' builds, so all of their version checks judge against the same number.
    ''' </summary>
    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
