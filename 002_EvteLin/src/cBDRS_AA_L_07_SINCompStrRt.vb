' Declares a COM interface to read and write a double capacity parameter by request name and item,
' with reads returned ByRef.
Imports System.Runtime.InteropServices

<Guid("C1D7381C-01E5-4119-AF31-5EFB769528E2")>
Public Interface cBDRS_AA_L_07_SINCompStrRt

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
