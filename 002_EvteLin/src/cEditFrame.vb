' Declares the COM contract for editing line objects, with one Integer-returning member per
' operation and fixed DispIds for late-bound callers.
Imports System.Runtime.InteropServices

<Guid("076D73CC-A4BF-4D85-81E4-374283BAC241")> _
Public Interface cEditFrame
	' This interface is used for the 
	' functions in the Edit Menu LINE submenu

	<DispId(1)> Function ChangeConnectivity(ByVal Name As String, ByVal Point1 As String, ByVal Point2 As String) As Integer
	''' <summary>
	''' NewName is ByRef so the implementation can hand back a newly sized array of names.
	''' </summary>
	<DispId(2)> Function DivideAtDistance(ByVal Name As String, ByVal Dist As Double, ByVal IEnd As Boolean, ByRef NewName() As String) As Integer
	<DispId(3)> Function DivideAtIntersections(ByVal Name As String, ByRef Num As Integer, ByRef NewName() As String) As Integer
	<DispId(4)> Function DivideByRatio(ByVal Name As String, ByVal Num As Integer, ByVal Ratio As Double, ByRef NewName() As String) As Integer
	''' <summary>
	''' Extend and Trim share one shape: IEnd and JEnd choose which ends are affected, and Item2 may
	''' be omitted.
	''' </summary>
	<DispId(5)> Function Extend(ByVal Name As String, ByVal IEnd As Boolean, ByVal JEnd As Boolean, ByVal Item1 As String, Optional ByVal Item2 As String = "") As Integer
	<DispId(6)> Function Join(ByVal Name As String, ByVal Item2 As String) As Integer
	<DispId(7)> Function Trim(ByVal Name As String, ByVal IEnd As Boolean, ByVal JEnd As Boolean, ByVal Item1 As String, Optional ByVal Item2 As String = "") As Integer
End Interface
