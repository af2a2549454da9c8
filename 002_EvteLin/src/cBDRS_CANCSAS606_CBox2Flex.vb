' Declares a COM interface to get and set a double capacity parameter by request name and integer
' item, with an Integer result.
Imports System.Runtime.InteropServices

<Guid("426630FF-AA57-450A-BCB0-EF870B5910BC")>
Public Interface cBDRS_CANCSAS606_CBox2Flex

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
