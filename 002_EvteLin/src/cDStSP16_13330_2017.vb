' Defines COM calls that read and write numbered Double items per Name via Overwrite and without a
' Name via Preference, each returning an Integer.
Imports System.Runtime.InteropServices
<Guid("25B50932-8FFB-4457-992F-91FFB8568EFA")>
Public Interface cDStSP16_13330_2017
    ''' <summary>
    ''' These DispIds are the late-bound identifiers that clients depend on.
    ''' </summary>
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
