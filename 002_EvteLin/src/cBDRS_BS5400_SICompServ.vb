' Declares a COM interface to get and set double capacity parameters by request name and integer
' item.
Imports System.Runtime.InteropServices

<Guid("4309EA62-595F-426B-84DD-739DE0748463")>
Public Interface cBDRS_BS5400_SICompServ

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
