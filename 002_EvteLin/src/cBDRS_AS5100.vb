' Declares a top-level COM interface that gets and sets an integer check type per request name and
' double live-load distribution values per request name and item. It also exposes three read-only
' properties returning the PCCompFlex, PCCompShear and PCCompStress interfaces declared alongside,
' each with its own capacity accessors.
Imports System.Runtime.InteropServices

<Guid("93DC4974-CA67-4FBD-9101-DE658DD1D5E1")>
Public Interface cBDRS_AS5100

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
    ''' DispIds 5 to 7 follow the four methods; late-bound callers bind by these numbers.
    ''' </summary>
    <DispId(5)>
    ReadOnly Property PrecastCompFlexure  _
      As cBDRS_AS5100_PCCompFlex

    <DispId(6)>
    ReadOnly Property PrecastCompShear  _
      As cBDRS_AS5100_PCCompShear

    <DispId(7)>
    ReadOnly Property PrecastCompStress  _
      As cBDRS_AS5100_PCCompStress

End Interface
