' Declares a COM interface with a get/set pair for double capacity parameters chosen by request
' name and integer item.
Imports System.Runtime.InteropServices

<Guid("A4A103C1-2216-47F3-B027-86724FB14078")>
Public Interface cBDRS_CANCSA_S6_06_SteelUCompStrengthRating

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    ''' <summary>
    ''' Setter keeps DispId 2 after the getter; late-bound callers rely on that number.
    ''' </summary>
    <DispId(2)>
    Function SetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

End Interface
