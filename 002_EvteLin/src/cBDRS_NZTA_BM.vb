' Collects one code's settings behind a COM interface. Four methods read and write an Integer
' check type and numeric live-load distribution values, keyed by request name and, for the values,
' an item. Six read-only properties return the precast Super T and composite sub-interfaces, each
' a get and a set of capacity parameters.
Imports System.Runtime.InteropServices

<Guid("F8081B51-642E-4DC1-A215-1EC5441CDD6D")> _
Public Interface cBDRS_NZTA_BM

    <DispId(1)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
    <DispId(2)> Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(3)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
    <DispId(4)> Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

    ''' <summary>
    ''' The two shear sub-interfaces also carry String forms of the capacity calls.
    ''' </summary>
    <DispId(5)> ReadOnly Property PrecastSuperTFlexure() As cBDRS_NZTA_BM_PCSuperTFlex
    <DispId(6)> ReadOnly Property PrecastSuperTShear() As cBDRS_NZTA_BM_PCSuperTShear
    <DispId(7)> ReadOnly Property PrecastSuperTStress() As cBDRS_NZTA_BM_PCSuperTStress
    <DispId(8)> ReadOnly Property PrecastCompFlexure() As cBDRS_NZTA_BM_PCCompFlex
    <DispId(9)> ReadOnly Property PrecastCompShear() As cBDRS_NZTA_BM_PCCompShear
    <DispId(10)> ReadOnly Property PrecastCompStress() As cBDRS_NZTA_BM_PCCompStress

End Interface
