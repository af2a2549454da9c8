' Declares a COM interface to read a double capacity parameter into ByRef Value and write one,
' addressed by request name and item.
Imports System.Runtime.InteropServices

<Guid("0BC76592-6280-476F-801A-6BE9B732AAE8")>
Public Interface cBDRS_CANCSA_S6_06_SteelUCompStrength

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    <DispId(2)>
    Function SetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

End Interface
