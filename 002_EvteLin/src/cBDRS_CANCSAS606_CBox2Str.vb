' Declares a COM interface with a ByRef getter and a setter for double capacity parameters keyed
' by request name and item.
Imports System.Runtime.InteropServices

<Guid("221DAE0E-4EF2-43E2-BC87-C96963608DA6")>
Public Interface cBDRS_CANCSAS606_CBox2Str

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
