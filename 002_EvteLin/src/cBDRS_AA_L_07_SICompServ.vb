' Declares a COM interface with a get/set pair for double capacity parameters, each addressed by
' request name and integer item.
Imports System.Runtime.InteropServices

<Guid("C6835A58-3F08-4DFF-81DF-0A6C4B0C3A98")>
Public Interface cBDRS_AA_L_07_SICompServ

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
