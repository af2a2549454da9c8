' Declares a COM interface with numeric and string get/set pairs for capacity parameters keyed by
' request name and integer item.
Imports System.Runtime.InteropServices

<Guid("1964A3EA-C794-41C2-A29D-A3865D7D6CDA")>
Public Interface cBDRS_CANCSAS606_CBoxShrRating

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    ''' <summary>
    ''' Text counterpart of GetCapacityParam, with the result returned through ByRef Value.
    ''' </summary>
    <DispId(2)>
    Function GetCapacityParamString _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As String) _
      As Integer

    <DispId(3)>
    Function SetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

    <DispId(4)>
    Function SetCapacityParamString _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As String) _
      As Integer

End Interface
