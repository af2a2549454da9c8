Imports System.Runtime.InteropServices

''' <summary>
''' Point elements of the analysis model.
''' </summary>
<Guid("0BCB436B-2DCA-43F3-B595-2F25C4946FC9")>
Public Interface cPointElm
    <DispId(1)> Function GetCoordCartesian(Name As String, ByRef X As Double, ByRef Y As Double, ByRef Z As Double, CSys As String) As Integer
End Interface
