' Declares a COM interface pairing a capacity getter, which fills ByRef Value, with a setter, both
' keyed by request name and item.
Imports System.Runtime.InteropServices

<Guid("373E489E-399A-4D95-97DE-FE05DEC03BC0")>
Public Interface cBDRS_BS5400_SICompStr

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
