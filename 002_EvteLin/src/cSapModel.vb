Imports System.Runtime.InteropServices

''' <summary>
''' The open model of the running program; each property hands out one part of the API.
''' </summary>
<Guid("3E8D5A27-71C4-4B09-A6F2-95D0C8B1E4A3")>
Public Interface cSapModel
    ''' <summary>
    ''' Every part is a read-only property. wSapModel builds each part's wrapper on first read and
    ''' returns the same one afterwards. DispIds 1 to 22 are what late-bound COM callers bind by, so
    ''' the numbers must stay fixed.
    ''' </summary>
    <DispId(1)> ReadOnly Property DesignConcreteShell As cDesignConcreteShell
    <DispId(2)> ReadOnly Property DesignConcreteSlab As cDesignConcreteSlab
    <DispId(3)> ReadOnly Property DesignShearWall As cDesignShearWall
    <DispId(4)> ReadOnly Property PointObj As cPointObj
    <DispId(5)> ReadOnly Property FrameObj As cFrameObj
    <DispId(6)> ReadOnly Property AreaObj As cAreaObj
    <DispId(7)> ReadOnly Property LinkObj As cLinkObj
    <DispId(8)> ReadOnly Property CableObj As cCableObj
    <DispId(9)> ReadOnly Property TendonObj As cTendonObj
    <DispId(10)> ReadOnly Property PointElm As cPointElm
    <DispId(11)> ReadOnly Property AreaElm As cAreaElm
    <DispId(12)> ReadOnly Property PropArea As cPropArea
    <DispId(13)> ReadOnly Property PropMaterial As cPropMaterial
    <DispId(14)> ReadOnly Property PierLabel As cPierLabel
    <DispId(15)> ReadOnly Property SpandrelLabel As cSpandrelLabel
    <DispId(16)> ReadOnly Property GroupDef As cGroup
    <DispId(17)> ReadOnly Property Results As cAnalysisResults
    <DispId(18)> ReadOnly Property Analyze As cAnalyze
    <DispId(19)> ReadOnly Property DatabaseTables As cDatabaseTables
    ''' <summary>
    ''' Units are reached by calls rather than properties. GetPresentUnits and SetPresentUnits work
    ''' on the present units, and GetDatabaseUnits reads the database units.
    ''' </summary>
    <DispId(20)> Function GetPresentUnits() As eUnits
    ''' <summary>
    ''' SetPresentUnits returns an Integer status, while the two getters return the eUnits value
    ''' itself.
    ''' </summary>
    <DispId(21)> Function SetPresentUnits(ByVal Units As eUnits) As Integer
    <DispId(22)> Function GetDatabaseUnits() As eUnits
End Interface
