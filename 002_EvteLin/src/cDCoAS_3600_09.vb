' Provides four Item-keyed accessors to COM clients. The overwrite pair is scoped to a Name and
' GetOverwrite also fills ProgDet; the preference pair carries no name. Outputs use ByRef
' parameters.
Imports System.Runtime.InteropServices
<Guid("cc83a723-77e9-4381-b973-4c1845da3a37")>
Public Interface cDCoAS_3600_09

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
