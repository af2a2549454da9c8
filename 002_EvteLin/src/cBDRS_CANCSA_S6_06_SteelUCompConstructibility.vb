' Declares a COM interface to read and write a double capacity parameter selected by request name
' and item, with reads returned ByRef.
Imports System.Runtime.InteropServices

<Guid("F51BE1D4-368F-43F3-AD9E-B6FB15E00836")>
Public Interface cBDRS_CANCSA_S6_06_SteelUCompConstructibility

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
