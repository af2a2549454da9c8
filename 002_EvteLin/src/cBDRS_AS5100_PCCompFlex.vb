' Declares a COM interface to read a double capacity parameter into ByRef Value and write one,
' keyed by request name and item.
Imports System.Runtime.InteropServices

<Guid("DC7C48D1-ED6E-437D-BC23-24EC73EFE095")>
Public Interface cBDRS_AS5100_PCCompFlex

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
