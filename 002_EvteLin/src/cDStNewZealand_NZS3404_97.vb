' Declares COM access to numbered Double items, per Name through the Overwrite pair and unnamed
' through the Preference pair, each returning an Integer.
Imports System.Runtime.InteropServices
''' <summary>
''' Changing the Guid gives this interface a new COM identity.
''' </summary>
<Guid("1835205B-C9DA-4F70-B88A-9C9792EA433D")>
Public Interface cDStNewZealand_NZS3404_97
    <DispId(1)>
    Function GetOverwrite(Name As String, Item As Integer, ByRef Value As Double, ByRef ProgDet As Boolean) As Integer
    <DispId(2)>
    Function GetPreference(Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)>
    Function SetOverwrite(Name As String, Item As Integer, Value As Double, Optional ItemType As eItemType = eItemType.Objects) As Integer
    <DispId(4)>
    Function SetPreference(Item As Integer, Value As Double) As Integer
End Interface
