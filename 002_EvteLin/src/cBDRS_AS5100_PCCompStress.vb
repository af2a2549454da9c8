' Declares a COM interface with a ByRef getter and a setter for double capacity parameters, each
' keyed by request name and integer item.
Imports System.Runtime.InteropServices

<Guid("2587073E-66C1-465D-B092-D3ADAC00E52D")>
Public Interface cBDRS_AS5100_PCCompStress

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
