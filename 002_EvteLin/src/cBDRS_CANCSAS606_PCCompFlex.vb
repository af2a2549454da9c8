' Declares a COM interface to read a double capacity parameter into ByRef Value and write one,
' keyed by request name and integer item.
Imports System.Runtime.InteropServices

<Guid("9F05EE01-0C0A-4B0C-B40B-82C4896BD70C")>
Public Interface cBDRS_CANCSAS606_PCCompFlex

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
