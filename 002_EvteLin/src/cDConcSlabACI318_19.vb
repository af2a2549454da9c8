' Exposes one preference read to COM, filling a text and a numeric ByRef output for the given
' Item.
Imports System.Runtime.InteropServices
<Guid("57BC2324-7484-421B-AC8C-CAF526D68935")>
Public Interface cDConcSlabACI318_19
    <DispId(1)>
    Function GetPreference(ByVal Item As Integer, _
                           ByRef textValue As String, _
                           ByRef numericValue As Double) As Integer
End Interface
