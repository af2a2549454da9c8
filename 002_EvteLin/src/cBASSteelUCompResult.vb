' Declares the COM dispatch contract for a result object that links back to a cBASSteelUComp and
' offers three result queries for a named cut and girder. Each query fills parallel ByRef arrays
' whose shared length is given by NumberResults, so index i of LoadCase, StepType, StepNum and the
' value arrays together describe one result row.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
' API class cBASSteelUCompResult
<Guid("F44169D8-2C09-4203-81DA-C0CAF48293FA")> _
Public Interface cBASSteelUCompResult
	
	''' <summary>
	''' ReadOnly, so callers can reach the cBASSteelUComp object but cannot replace it through this
	''' interface.
	''' </summary>
	<DispId(1)> ReadOnly Property BASSteelUComp() As cBASSteelUComp
	
	''' <summary>
	''' The six Boolean flags pick which of F1 to M3 are requested, and the arrays are ByRef so the
	''' implementation can allocate and size them.
	''' </summary>
	<DispId(2)> Function BridgeSuperCutForcesGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal ResultF1 As Boolean, ByVal ResultF2 As Boolean, ByVal ResultF3 As Boolean, ByVal ResultM1 As Boolean, ByVal ResultM2 As Boolean, ByVal ResultM3 As Boolean, ByVal ResponseType As Integer, ByRef NumberResults As Integer, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef F1() As Double, ByRef F2() As Double, ByRef F3() As Double, ByRef M1() As Double, ByRef M2() As Double, ByRef M3() As Double) As Integer
	<DispId(3)> Function BridgeSuperCutLongitStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal StressAveraging As Double, ByRef StressInSlab() As Integer, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef Stress() As Double) As Integer
	''' <summary>
	''' Extends the DispId 3 call with a SlabTStressLimit input and a SlabCracked output array;
	''' DispId 3 keeps its shorter signature, so late-bound calls to it are unaffected.
	''' </summary>
	<DispId(4)> Function BridgeSuperCutLongitStressGirder_1(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal StressAveraging As Double, ByRef StressInSlab() As Integer, ByVal SlabTStressLimit As Double, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase() As String, ByRef StepType() As String, ByRef StepNum() As Double, ByRef Stress() As Double, ByRef SlabCracked() As Integer) As Integer

End Interface
