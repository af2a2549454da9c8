' Exposes overwrite (per Name) and preference (unscoped) accessors keyed by integer Item to COM
' clients through a fixed Guid. Read results come back through ByRef arguments.
Imports System.Runtime.InteropServices
<Guid("5F689146-74D6-4A03-B214-841B78ED8F78")>
Public Interface cDCoMexican_RCDF_2017

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    ''' <summary>
    ''' Callers that omit ItemType send eItemType.Objects, because VB fixes optional defaults into
    ''' the call site.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
