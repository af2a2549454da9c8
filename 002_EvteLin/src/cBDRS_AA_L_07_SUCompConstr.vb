' Declares a COM interface exposing a capacity-parameter getter, which fills ByRef Value, and a
' matching setter, both keyed by request name and item.
Imports System.Runtime.InteropServices

<Guid("B6CF5F15-6F11-49CF-8B89-77CCA0BC4AF9")>
Public Interface cBDRS_AA_L_07_SUCompConstr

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
