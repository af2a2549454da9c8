Imports System.Runtime.InteropServices

''' <summary>
''' The open model of the running program; each property hands out one part of the API.
''' </summary>
<Guid("3E8D5A27-71C4-4B09-A6F2-95D0C8B1E4A3")>
Public Interface cSapModel
    <DispId(1)> ReadOnly Property DesignConcreteShell As cDesignConcreteShell
    <DispId(2)> ReadOnly Property DesignConcreteSlab As cDesignConcreteSlab
    <DispId(3)> ReadOnly Property DesignShearWall As cDesignShearWall
End Interface
