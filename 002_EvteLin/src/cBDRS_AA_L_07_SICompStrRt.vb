' Declares a COM interface to get and set a double capacity parameter by request name and integer
' item, using a ByRef getter.
Imports System.Runtime.InteropServices

<Guid("9108E863-F102-4B3B-94B3-76E8C0B0BA73")>
Public Interface cBDRS_AA_L_07_SICompStrRt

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
