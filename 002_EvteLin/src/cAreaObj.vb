Imports System.Runtime.InteropServices

''' <summary>
''' Area objects of the model: their analysis elements and group assignments.
''' </summary>
<Guid("99C0EB8F-75DA-4F44-8C4B-C740907707D4")>
Public Interface cAreaObj
    <DispId(1)> Function GetElm(Name As String, ByRef NumberElms As Integer, ByRef Elm() As String) As Integer
    <DispId(2)> Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer
End Interface
