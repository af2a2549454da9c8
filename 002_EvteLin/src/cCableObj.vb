Imports System.Runtime.InteropServices

''' <summary>
''' Cable objects of the model.
''' </summary>
<Guid("2CD689CA-94EA-4D75-ADF8-F7F47FEF4353")>
Public Interface cCableObj
    <DispId(1)> Function GetGroupAssign(Name As String, ByRef NumberGroups As Integer, ByRef Groups() As String) As Integer
End Interface
