' Declares a COM interface to get and set a double capacity parameter chosen by request name and
' integer item.
Imports System.Runtime.InteropServices

''' <summary>
''' COM identity for this interface; clients bound to this Guid stop resolving it if it changes.
''' </summary>
<Guid("34793ED7-9AA2-4A5C-885D-F9B6C7E3952D")>
Public Interface cBDRS_CANCSAS606_CBoxFlex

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
