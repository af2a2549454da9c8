Imports System.Runtime.InteropServices

''' <summary>
''' Link objects of the model.
''' </summary>
<Guid("5811A37B-89FC-4DB6-9D87-C67AFA9F01EB")>
Public Interface cLinkObj
    <DispId(1)> Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer
End Interface
