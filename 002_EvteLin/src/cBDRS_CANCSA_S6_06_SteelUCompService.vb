' Declares a COM interface to get and set a double capacity parameter by request name and integer
' item, using a ByRef getter.
Imports System.Runtime.InteropServices

<Guid("26BC6CEB-F1C0-4DBC-BD90-C2A29F9F9327")>
Public Interface cBDRS_CANCSA_S6_06_SteelUCompService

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
