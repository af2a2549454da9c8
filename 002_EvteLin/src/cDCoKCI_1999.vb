' Declares COM-visible access to numeric settings chosen by integer Item. GetOverwrite and
' SetOverwrite take a Name as well, and GetPreference and SetPreference do not; reads fill ByRef
' parameters.
Imports System.Runtime.InteropServices
<Guid("32a0b76b-a786-45e7-9f1c-89875735ac92")>
Public Interface cDCoKCI_1999

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
