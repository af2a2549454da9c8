' Declares a top-level COM interface to get and set an integer check type per request name and
' double live-load distribution values per request name and item. It exposes seven read-only
' properties, each returning one of the interfaces declared alongside: PCCompFlex, PCCompShr,
' PCCompStr, SICompCnstr, SICompCnstNS, SICompServ and SICompStr.
Imports System.Runtime.InteropServices

<Guid("37A6587A-C312-4BED-82B3-2D81F9551F85")>
Public Interface cBDRS_BS5400

    <DispId(1)>
    Function GetCheckType _
      (ByVal RequestName As String, _
      ByRef CheckType As Integer) _
      As Integer

    <DispId(2)>
    Function GetLiveLoadDistrib _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByRef Value As Double) _
      As Integer

    <DispId(3)>
    Function SetCheckType _
      (ByVal RequestName As String, _
      ByVal CheckType As Integer) _
      As Integer

    <DispId(4)>
    Function SetLiveLoadDistrib _
      (ByVal RequestName As String, _
      ByVal Item As Integer, _
      ByVal Value As Double) _
      As Integer

    ''' <summary>
    ''' Properties use DispIds 5 to 11 after the four methods; late-bound callers depend on these
    ''' numbers, so inserting a member must not renumber them.
    ''' </summary>
    <DispId(5)>
    ReadOnly Property PrecastCompFlexure  _
      As cBDRS_BS5400_PCCompFlex

    <DispId(6)>
    ReadOnly Property PrecastCompShear  _
      As cBDRS_BS5400_PCCompShr

    <DispId(7)>
    ReadOnly Property PrecastCompStress  _
      As cBDRS_BS5400_PCCompStr

    <DispId(8)>
    ReadOnly Property SteelICompConstruct  _
      As cBDRS_BS5400_SICompCnstr

    ''' <summary>
    ''' Returns the one sub-interface here that also carries demand parameters.
    ''' </summary>
    <DispId(9)>
    ReadOnly Property SteelICompConstructNonStgd  _
      As cBDRS_BS5400_SICompCnstNS

    <DispId(10)>
    ReadOnly Property SteelICompService  _
      As cBDRS_BS5400_SICompServ

    <DispId(11)>
    ReadOnly Property SteelICompStrength  _
      As cBDRS_BS5400_SICompStr

End Interface
