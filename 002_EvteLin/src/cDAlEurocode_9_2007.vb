' Binds four accessors to a fixed COM identity. GetOverwrite and SetOverwrite read and write a
' numeric Value for a Name and an integer Item, and the read also yields ProgDet. GetPreference
' and SetPreference do the same for an Item with no name. Each call returns an Integer status.
Imports System.Runtime.InteropServices

''' <summary>
''' Represents the Eurocode 9 - 2007 design verification in the application.
''' </summary>
<Guid("07b13124-7806-4bed-a730-a81b12ac2116")>
Public Interface cDAlEurocode_9_2007
    <DispId(1)>
    Function GetOverwrite(ByVal Name As String, ByVal Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(ByVal Name As String, ByVal Item As Integer, ByVal Value As Double, Optional ByVal ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
