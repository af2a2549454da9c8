' Declares a COM interface with a ByRef getter and a setter for double capacity parameters keyed
' by request name and item.
Imports System.Runtime.InteropServices

<Guid("3D1D2D35-13C0-4E61-B5B2-8F9DD5C87089")>
Public Interface cBDRS_AA_S_02_CBoxFlex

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
