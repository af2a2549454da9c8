' Declares a COM interface for double capacity parameters selected by request name and integer
' item, with a ByRef getter and a value setter.
Imports System.Runtime.InteropServices

''' <summary>
''' Fixed interface identity for COM; changing the Guid detaches clients built against it.
''' </summary>
<Guid("9DF3513F-399E-4474-B16A-46EC6DDFDDFA")>
Public Interface cBDRS_AA_L_07_SINCompServRt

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
