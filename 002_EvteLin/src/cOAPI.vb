Imports System.Runtime.InteropServices

''' <summary>
''' The running analysis program as the API sees it. wOAPI implements it over the program's object.
''' </summary>
<Guid("6C2E9B41-0D3A-4F58-8E7B-2A91C5D4F3B0")>
Public Interface cOAPI
    ''' <summary>
    ''' All three arguments are optional, defaulting to eUnits.kip_in_F and a visible window. The
    ''' argument-less ApplicationStart is a separate overload with DispId 11, so late-bound callers
    ''' reach the two by different DispIds.
    ''' </summary>
    <DispId(1)> Function ApplicationStart(Optional ByVal Units As eUnits = eUnits.kip_in_F, Optional ByVal visible As Boolean = True, Optional ByVal FileName As String = "") As Integer
    <DispId(2)> Function ApplicationExit(ByVal FileSave As Boolean) As Integer
    ''' <summary>
    ''' Read-only; every part of the model API is reached through the cSapModel it returns.
    ''' </summary>
    <DispId(3)> ReadOnly Property SapModel() As cSapModel
    <DispId(4)> Function GetOAPIVersionNumber() As Double
    <DispId(5)> Function Hide() As Integer
    <DispId(6)> Function Unhide() As Integer
    <DispId(7)> Function Visible() As Boolean
    <DispId(8)> Function SetAsActiveObject() As Integer
    <DispId(9)> Function UnsetAsActiveObject() As Integer
    <DispId(10)> Function InternalExec(ByVal operation As Integer) As Integer
    <DispId(11)> Function ApplicationStart() As Integer
End Interface
