Imports System.Runtime.InteropServices

''' <summary>
''' Analysis actions.
''' </summary>
<Guid("7D824A32-82C3-4C76-9EAD-CFFB179D6506")>
Public Interface cAnalyze
    ''' <summary>
    ''' The only member, so callers bound late by DispId 1 rely on that number staying put.
    ''' </summary>
    <DispId(1)> Function CreateAnalysisModel() As Integer
End Interface
