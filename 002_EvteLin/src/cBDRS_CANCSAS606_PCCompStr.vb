' Declares a COM interface with a ByRef capacity getter and a matching setter, keyed by request
' name and integer item.
Imports System.Runtime.InteropServices

<Guid("8AEFD377-570C-47FF-89B1-08B4AB429409")>
Public Interface cBDRS_CANCSAS606_PCCompStr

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
