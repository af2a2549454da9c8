' Declares a COM interface that reads a double capacity parameter into ByRef Value and writes one
' back, keyed by request name and item.
Imports System.Runtime.InteropServices

<Guid("14BF929C-0331-4B99-B9E7-4A51F97454CC")>
Public Interface cBDRS_AA_L_07_SICompServRt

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
