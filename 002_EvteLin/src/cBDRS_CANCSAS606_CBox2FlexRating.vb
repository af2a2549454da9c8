' Declares a COM interface to read a double capacity parameter into ByRef Value and write one,
' addressed by request name and item.
Imports System.Runtime.InteropServices

<Guid("C9310092-73EA-4F1C-B283-2AB515A3604A")>
Public Interface cBDRS_CANCSAS606_CBox2FlexRating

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
