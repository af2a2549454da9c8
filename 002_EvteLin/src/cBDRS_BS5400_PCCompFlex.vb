' Declares a COM interface with a get/set pair for double capacity parameters selected by request
' name and integer item.
Imports System.Runtime.InteropServices

<Guid("4CCAD0D2-CA66-439B-867B-5ABADD8E4611")>
Public Interface cBDRS_BS5400_PCCompFlex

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
