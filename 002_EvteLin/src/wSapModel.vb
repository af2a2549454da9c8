''' <summary>
''' Implements cSapModel by forwarding to ObjInner. Each part's wrapper is built on first read and
''' reused afterwards, with this wrapper's version number.
''' </summary>
Friend Class wSapModel
    Inherits cWrapper(Of cSapModel)
    Implements cSapModel

    Dim m_DesignConcreteShell As wDesignConcreteShell
    Private ReadOnly Property DesignConcreteShell As cDesignConcreteShell Implements cSapModel.DesignConcreteShell
        Get
            If Me.m_DesignConcreteShell Is Nothing Then Me.m_DesignConcreteShell = New wDesignConcreteShell(Me.SafeProp(Function(t) t.DesignConcreteShell), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignConcreteShell
        End Get
    End Property
    Dim m_DesignConcreteSlab As wDesignConcreteSlab
    Private ReadOnly Property DesignConcreteSlab As cDesignConcreteSlab Implements cSapModel.DesignConcreteSlab
        Get
            If Me.m_DesignConcreteSlab Is Nothing Then Me.m_DesignConcreteSlab = New wDesignConcreteSlab(Me.SafeProp(Function(t) t.DesignConcreteSlab), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignConcreteSlab
        End Get
    End Property
    Dim m_DesignShearWall As wDesignShearWall
    Private ReadOnly Property DesignShearWall As cDesignShearWall Implements cSapModel.DesignShearWall
        Get
            If Me.m_DesignShearWall Is Nothing Then Me.m_DesignShearWall = New wDesignShearWall(Me.SafeProp(Function(t) t.DesignShearWall), Me.OAPIVersionNumberGUI)
            Return Me.m_DesignShearWall
        End Get
    End Property

    Public Sub New(ByVal objInner As Object, ByVal version As Double)
        MyBase.New(objInner, version)
    End Sub
End Class
