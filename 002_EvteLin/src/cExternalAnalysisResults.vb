' Declares the COM contract for setting, reading and deleting frame forces by load case and step,
' together with the stations along each frame at which those forces are given.
Imports System.Runtime.InteropServices

<Guid("3E78C79D-ED83-4893-B630-1E4F67CD1E59")> _
Public Interface cExternalAnalysisResults
	<DispId(1)> Function DeleteAllFrameForces() As Integer
	<DispId(2)> Function DeleteFrameForces(ByRef Name As String) As Integer
	''' <summary>
	''' P, V2, V3, T, M2 and M3 come back as six separate ByRef arrays that share one NumberStations
	''' count.
	''' </summary>
	<DispId(3)> Function GetFrameForce(ByVal Name As String, ByVal LoadCase As String, ByVal StepNum As Integer, ByRef NumberStations As Integer, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer
	<DispId(4)> Function GetFrameStations(ByRef Name As String, ByRef NumberStations As Integer, ByRef ObjSta() As Double) As Integer
	<DispId(5)> Function PresetFrameCases(ByRef Name As String, ByVal Count As Integer, ByRef LoadCase() As String) As Integer
	<DispId(6)> Function SetFrameForce(ByVal Name As String, ByVal LoadCase As String, ByVal StepNum As Integer, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer
	<DispId(7)> Function SetFrameStations(ByRef Name As String, ByRef ObjSta() As Double) As Integer
	''' <summary>
	''' Frame and load case lists are passed ByVal with explicit counts, and FirstStep and LastStep
	''' are arrays, so a single call spans several frames, cases and step ranges.
	''' </summary>
	<DispId(8)> Function SetFrameForceMultiple(ByVal NumberFrameNames As Integer, ByVal FrameName() As String, ByVal NumberLoadCases As Integer, ByVal LoadCase() As String, ByVal FirstStep() As Integer, ByVal LastStep() As Integer, ByRef P() As Double, ByRef V2() As Double, ByRef V3() As Double, ByRef T() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer
End Interface
