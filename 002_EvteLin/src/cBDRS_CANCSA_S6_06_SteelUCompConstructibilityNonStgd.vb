' Declares a COM interface with getters and setters for double capacity parameters, keyed by
' request name and item, and for demand parameters, which add a DemandName key.
Imports System.Runtime.InteropServices

<Guid("6804D419-8633-448A-B7B7-37A2B423C429")>
Public Interface cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    ''' <summary>
    ''' Demand getter needs all three keys (request name, demand name and item) and fills ByRef
    ''' Value.
    ''' </summary>
    <DispId(2)>
    Function GetDemandParam _
      (ByVal RequestName As String, _
      ByVal DemandName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    <DispId(3)>
    Function SetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

    <DispId(4)>
    Function SetDemandParam _
      (ByVal RequestName As String, _
      ByVal DemandName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

End Interface
