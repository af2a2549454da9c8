Imports System.Runtime.InteropServices

<Guid("FDE16E48-41E4-48C2-94E7-C1998434729F")>
Public Interface cDesignConcreteShell
    ''' <summary>
    ''' These properties are read-only, so callers reach each code's settings object and the design
    ''' request through them but cannot replace them.
    ''' </summary>
    <DispId(1)> ReadOnly Property Eurocode_2_2004 As cDConcShellEurocode_2_2004
    <DispId(2)> ReadOnly Property ACI350_20 As cDConcShellACI350_20
    <DispId(3)> ReadOnly Property DesignRequest As cDConcreteShellDesignRequest
    ''' <summary>
    ''' The current code name comes back through the ByRef CodeName, not the return value.
    ''' </summary>
    <DispId(4)> Function GetCode(ByRef CodeName As String) As Integer
    <DispId(5)> Function SetCode(CodeName As String) As Integer
    <DispId(6)> Function StartDesign() As Integer
    <DispId(7)> Function ResetOverwrites() As Integer
    <DispId(8)> Function DeleteResults() As Integer
End Interface
