Imports System.Runtime.InteropServices

''' <summary>
''' Picks the load cases and combinations whose results cAnalysisResults reports.
''' </summary>
<Guid("DD92457D-24BF-4E85-B2AE-A605EBEAFFEA")>
Public Interface cAnalysisResultsSetup
    <DispId(1)> Function DeselectAllCasesAndCombosForOutput() As Integer
    <DispId(2)> Function SetCaseSelectedForOutput(Name As String, Optional Selected As Boolean = True) As Integer
    <DispId(3)> Function SetComboSelectedForOutput(Name As String, Optional Selected As Boolean = True) As Integer
End Interface
