' Declares the COM interface for named abutment definitions. Callers can count and list the names,
' add, copy, rename and delete definitions, and read or write each definition's settings as one
' fixed group of values.
Imports System.Runtime.InteropServices

<Guid("25ef2f7c-e715-4d67-995e-4823afe1e40a")> _
Public Interface cBMAbutment

  <DispId(1)> Function Count() As Integer

  <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
  
  <DispId(3)> Function Delete(ByVal Name As String) As Integer

  <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

  ''' <summary>
  ''' AddNew and AddCopy take Name ByRef, so the callee can hand back the name it actually gives the
  ''' new item.
  ''' </summary>
  <DispId(5)> Function AddNew(ByRef Name As String) As Integer

  <DispId(6)> Function AddCopy(ByRef Name As String, ByVal AbutmentToCopy As String) As Integer


  ''' <summary>
  ''' GetAbutment and SetAbutment share one parameter order, so values read from one can be passed
  ''' straight to the other.
  ''' </summary>
  <DispId(7)> Function GetAbutment(ByVal Name As String, ByRef SuperConnection As Integer, _
  ByRef DistanceFromBridgeEnd As Double, ByRef FoundationProperty As String, _
  ByRef SubstructureType As Integer, ByRef BeamProperty As String, ByRef BeamLength As Double) As Integer

  <DispId(8)> Function SetAbutment(ByVal Name As String, ByVal SuperConnection As Integer, _
  ByVal DistanceFromBridgeEnd As Double, ByVal FoundationProperty As String, _
  ByVal SubstructureType As Integer, ByVal BeamProperty As String, ByVal BeamLength As Double) As Integer
  
End Interface
