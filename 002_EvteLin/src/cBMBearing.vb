' Declares the COM interface for named bearing definitions. It offers the same list management as
' the other named items, and two ways to define a bearing: by a named link, or by user release
' types and stiffnesses. GetNameList also returns an Integer type array in step with the names.
Imports System.Runtime.InteropServices

<Guid("b5f3dd3c-4921-418c-b8cf-15116a2a2ce1")> _
Public Interface cBMBearing

  <DispId(1)> Function Count() As Integer

  <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String, ByRef MyType() As Integer) As Integer
  
  <DispId(3)> Function Delete(ByVal Name As String) As Integer

  <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

  <DispId(5)> Function AddNew(ByRef Name As String) As Integer

  <DispId(6)> Function AddCopy(ByRef Name As String, ByVal BearingToCopy As String) As Integer


  <DispId(7)> Function GetBearingLink(ByVal Name As String, ByRef LinkName As String) As Integer

  <DispId(8)> Function SetBearingLink(ByVal Name As String, ByVal LinkName As String) As Integer


  ''' <summary>
  ''' GetBearingUser and SetBearingUser pass the whole ReleaseType and Stiffness arrays at once.
  ''' </summary>
  <DispId(9)> Function GetBearingUser(ByVal Name As String, ByRef ReleaseType() As Integer, ByRef Stiffness() As Double) As Integer

  <DispId(10)> Function SetBearingUser(ByVal Name As String, ByRef ReleaseType() As Integer, ByRef Stiffness() As Double) As Integer

  ''' <summary>
  ''' Changes one degree of freedom, chosen by DOF, without passing the full arrays that
  ''' SetBearingUser needs.
  ''' </summary>
  <DispId(11)> Function SetBearingUserOneDOF(ByVal Name As String, ByVal DOF As Integer, ByVal ReleaseType As Integer, _
    ByVal Stiffness As Double) As Integer
  
End Interface
