' Declares a COM interface to get and set capacity parameters by request name and integer item,
' both as doubles and as strings.
Imports System.Runtime.InteropServices

<Guid("45133598-71BC-4F5C-8255-4E3CCF640B81")>
Public Interface cBDRS_AA_S_02_CBoxShear

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    ''' <summary>
    ''' String variant of the numeric getter with the same request-name and item addressing; the
    ''' text is returned through ByRef Value.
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
