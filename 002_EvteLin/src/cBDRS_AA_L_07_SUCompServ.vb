' Declares a COM interface with one get/set pair for double capacity parameters keyed by request
' name and item.
Imports System.Runtime.InteropServices

<Guid("5226FF01-EE35-4DF0-BFB7-CB1DF0B72F9D")>
Public Interface cBDRS_AA_L_07_SUCompServ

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
