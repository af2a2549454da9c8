' Declares a COM interface pairing a capacity getter and setter, both keyed by request name and
' integer item, each returning an Integer.
Imports System.Runtime.InteropServices

<Guid("1FE5AF92-902C-4A7E-BD09-7E6B8EDBD66B")>
Public Interface cBDRS_CANCSA_S6_06_SteelUCompServiceRating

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
