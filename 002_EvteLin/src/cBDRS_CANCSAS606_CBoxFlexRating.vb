' Declares a COM interface to read and write double capacity parameters by request name and item,
' returning reads through ByRef Value.
Imports System.Runtime.InteropServices

<Guid("EE4183C2-ACD0-4172-8F5A-71B5D8F48C11")>
Public Interface cBDRS_CANCSAS606_CBoxFlexRating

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
