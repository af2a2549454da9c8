' Declares a COM interface to read and write a double capacity parameter keyed by request name and
' integer item.
Imports System.Runtime.InteropServices

<Guid("44FE0241-1733-4381-B51B-1A957B5F9503")>
Public Interface cBDRS_BS5400_PCCompStr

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
