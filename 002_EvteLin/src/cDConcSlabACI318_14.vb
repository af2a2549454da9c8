' Declares a single COM getter that returns both a text and a numeric value for an integer Item.
Imports System.Runtime.InteropServices
<Guid("2C9C6D53-83F2-479E-B4D5-08FD35FE75B4")>
Public Interface cDConcSlabACI318_14
    <DispId(1)>
    Function GetPreference(ByVal Item As Integer, _
                           ByRef textValue As String, _
                           ByRef numericValue As Double) As Integer
End Interface
