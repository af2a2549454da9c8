' Declares only a preference pair for COM: a numeric Value read or written by integer Item, with
' no per-name overwrites.
Imports System.Runtime.InteropServices
<Guid("7C24A70B-96B8-4604-B35A-F8815C740767")>
Public Interface cDConcShellEurocode_2_2004


    '*** Preference Functions ***

    <DispId(1)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(2)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
