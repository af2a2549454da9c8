' Declares a COM interface pairing Get and Set for numbered Double items: Overwrite takes a Name,
' and Preference does not.
Imports System.Runtime.InteropServices
<Guid("D705F194-49FD-47FA-B710-94589ED37927")>
Public Interface cDStBS5950_2000
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' Value is passed in by value here, but it is returned by reference from GetOverwrite.
    ''' </summary>
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
