' Declares a COM interface with a get/set pair for double capacity parameters selected by request
' name and item.
Imports System.Runtime.InteropServices

<Guid("75F05A71-035E-4CF1-AD79-EA3DA45649D9")>
Public Interface cBDRS_CANCSAS606_CBoxStr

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
