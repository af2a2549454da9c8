' Declares a COM interface to read a double capacity parameter into ByRef Value and write one,
' each addressed by request name and item.
Imports System.Runtime.InteropServices

<Guid("E5B5DD69-760F-4F30-9FFF-4312BF6CD27D")>
Public Interface cBDRS_AA_L_07_SUCompServRt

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
