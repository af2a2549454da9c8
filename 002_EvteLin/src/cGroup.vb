Imports System.Runtime.InteropServices

''' <summary>
''' Group definitions: the objects assigned to a group.
''' </summary>
<Guid("502C5823-AE96-4C85-A016-69892EE3D7DB")>
Public Interface cGroup
    <DispId(1)> Function GetAssignments(Name As String, ByRef NumberItems As Integer, ByRef ObjectType() As Integer, ByRef ObjectName() As String) As Integer
End Interface
