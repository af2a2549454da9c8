' Declares a COM interface to get and set a double capacity parameter chosen by request name and
' integer item, with an Integer result.
Imports System.Runtime.InteropServices

<Guid("4C933E3C-8140-4CE5-9279-627660FD375E")>
Public Interface cBDRS_AA_L_07_SUCompFatig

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
