Imports System.Runtime.InteropServices

''' <summary>
''' Member names and DispIds match the first 13 of cBDRS_IRC2011, but every property returns a SNiP
''' interface, so the two are not interchangeable.
''' </summary>
<Guid("76BCAD2A-F896-45EA-BB63-56B04B95D561")> _
Public Interface cBDRS_RussianSNiP

    ''' <summary>
    ''' DispIds are the numbers that late-bound COM callers use, so each must stay with its member.
    ''' They follow the alphabetical order of member names, so properties and functions are
    ''' interleaved rather than grouped.
    ''' </summary>
    <DispId(1)> ReadOnly Property ConcBoxFlexure() As cBDRS_RussianSNiP_CBoxFlexure
    <DispId(2)> ReadOnly Property ConcBoxShear() As cBDRS_RussianSNiP_CBoxShear
    <DispId(3)> ReadOnly Property ConcBoxStress() As cBDRS_RussianSNiP_CBoxStress
    <DispId(4)> ReadOnly Property ConcBox2Flexure() As cBDRS_RussianSNiP_CBox2Flexure
    <DispId(5)> ReadOnly Property ConcBox2Shear() As cBDRS_RussianSNiP_CBox2Shear
    <DispId(6)> ReadOnly Property ConcBox2Stress() As cBDRS_RussianSNiP_CBox2Stress
    ''' <summary>
    ''' The check type comes back through the ByRef CheckType, separate from the Integer return
    ''' value. SetCheckType at DispId 12 takes the same RequestName to write it.
    ''' </summary>
    <DispId(7)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
    ''' <summary>
    ''' Item selects which value of the named request is read into Value by reference.
    ''' SetLiveLoadDistrib at DispId 13 takes the same RequestName and Item to write it.
    ''' </summary>
    <DispId(8)> Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    ''' <summary>
    ''' The precast composite properties take DispIds 9 to 11, after the Get functions, in keeping
    ''' with the alphabetical numbering.
    ''' </summary>
    <DispId(9)> ReadOnly Property PrecastCompFlexure() As cBDRS_RussianSNiP_PCCompFlexure
    <DispId(10)> ReadOnly Property PrecastCompShear() As cBDRS_RussianSNiP_PCCompShear
    <DispId(11)> ReadOnly Property PrecastCompStress() As cBDRS_RussianSNiP_PCCompStress
    <DispId(12)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
    <DispId(13)> Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
