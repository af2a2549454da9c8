' Declares a COM contract for named design requests, each holding a group list, a combination list
' and an auto-combination case list. Groups and combinations can be read back or replaced, while
' the auto-combination case list can only be set.
Imports System.Runtime.InteropServices
<Guid("EDAA0DFF-1F03-44E5-8DEB-A0BC6256F7DA")>
Public Interface cDConcreteShellDesignRequest
    <DispId(1)>
    Function Add(RequestName As String, GroupList() As String, ComboList() As String, AutoCombo As Boolean, AutoComboCaseList() As String) As Integer
    <DispId(2)>
    Function ChangeName(RequestName As String, NewRequestName As String) As Integer
    <DispId(3)>
    Function Delete(RequestName As String) As Integer
    <DispId(4)>
    Function GetRequestList(ByRef NumberRequest As Integer, ByRef RequestList() As String) As Integer
    <DispId(5)>
    Function GetGroupList(RequestName As String, ByRef NumberGroup As Integer, ByRef GroupList() As String) As Integer
    <DispId(6)>
    Function SetGroup(RequestName As String, GroupList() As String) As Integer
    <DispId(7)>
    Function GetComboList(RequestName As String, ByRef NumberCombo As Integer, ByRef ComboList() As String) As Integer
    <DispId(8)>
    Function SetCombo(RequestName As String, ComboList() As String) As Integer
    <DispId(9)>
    Function SetAutoCombo(RequestName As String, AutoComboCaseList() As String) As Integer

End Interface
