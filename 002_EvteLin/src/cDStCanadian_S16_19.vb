' Defines COM reads and writes of numbered Double items: Overwrite for one Name, and Preference
' for no Name.
Imports System.Runtime.InteropServices
<Guid("9ABEA87B-9D1A-4DF2-A59C-D87C33449677")>
Public Interface cDStCanadian_S16_19
    ''' <summary>
    ''' The vtable order follows these declarations, so inserting members shifts early-bound slots.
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
