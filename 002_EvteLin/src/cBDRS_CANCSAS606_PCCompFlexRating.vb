' Declares a COM interface to get and set a double capacity parameter by request name and integer
' item, each call returning an Integer.
Imports System.Runtime.InteropServices

<Guid("D7E1DA79-4DA1-4DA1-B80D-5D5FA3EFD45D")>
Public Interface cBDRS_CANCSAS606_PCCompFlexRating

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
