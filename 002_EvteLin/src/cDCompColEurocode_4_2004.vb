' Provides COM-visible overwrite and preference accessors for numeric values chosen by integer
' Item. Overwrites take a Name and preferences do not, and each call returns an Integer.
Imports System.Runtime.InteropServices
<Guid("CEAC3268-6888-4B72-84CA-ED0E9B9E6F34")>
Public Interface cDCompColEurocode_4_2004

    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer

    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer

    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer

    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
