' Declares a COM interface pairing a ByRef capacity getter with a setter, both keyed by request
' name and integer item.
Imports System.Runtime.InteropServices

<Guid("383103B2-1D58-4B26-8136-55F1FFB2CCC5")>
Public Interface cBDRS_AA_L_07_SUCompStr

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
