' Declares a COM interface with a ByRef capacity getter and a matching setter, keyed by request
' name and integer item.
Imports System.Runtime.InteropServices

<Guid("BFF8B698-75A0-4CB4-A83D-C285458FE649")>
Public Interface cBDRS_BS5400_SICompCnstr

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
