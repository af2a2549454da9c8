' Declares a COM interface to read and write one double capacity parameter, selected by request
' name and integer item, through a ByRef getter and a setter.
Imports System.Runtime.InteropServices

<Guid("F8B82A21-338B-4E7B-A3E7-158507AC724F")>
Public Interface cBDRS_AA_L_07_SICompConstr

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
