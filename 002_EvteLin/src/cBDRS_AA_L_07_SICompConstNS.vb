' Declares a COM interface to get and set double capacity and demand parameters by request name
' and integer item. Getters take Value ByRef so the caller receives the result in it.
Imports System.Runtime.InteropServices

<Guid("F92373F3-F5A1-4B87-ACFE-0A5E9E002969")>
Public Interface cBDRS_AA_L_07_SICompConstNS

    <DispId(1)>
    Function GetCapacityParam _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    ''' <summary>
    ''' Demand calls take a DemandName key in addition to the request name and item that capacity
    ''' calls use.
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
