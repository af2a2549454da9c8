' Declares a COM interface for a capacity parameter keyed by request name and item, read through
' ByRef Value and written by value.
Imports System.Runtime.InteropServices

<Guid("E9F37684-0B8C-48A7-81CD-706F3E09F2A1")>
Public Interface cBDRS_AA_L_07_SICompFatig

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    ''' <summary>
    ''' Setter shares its key arguments with the getter, so a get after a set uses the same request
    ''' name and item.
    ''' </summary>
    <DispId(2)>
    Function SetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

End Interface
