Imports System.Runtime.InteropServices

''' <summary>
''' Area elements of the analysis model.
''' </summary>
<Guid("93668FDE-C300-4C8A-A8D2-A472222D678B")>
Public Interface cAreaElm
    <DispId(1)> Function GetPoints(Name As String, ByRef NumberPoints As Integer, ByRef Point() As String) As Integer
End Interface
