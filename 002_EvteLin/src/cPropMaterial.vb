Imports System.Runtime.InteropServices

''' <summary>
''' Material properties: names, type, weight and mass, isotropic and strength data. Temp is the temperature the data are read at.
''' </summary>
<Guid("4FD39106-05DF-4FD3-BADC-541D328AB946")>
Public Interface cPropMaterial
    ''' <summary>
    ''' MatType comes back as an eMatType. The type-specific readers below each cover one kind:
    ''' concrete, rebar, steel or tendon.
    ''' </summary>
    <DispId(1)> Function GetMaterial(Name As String, ByRef MatType As eMatType, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer
    ''' <summary>
    ''' Temp is the only by-value argument after Name. E, U, A and G are read at that temperature
    ''' and returned ByRef.
    ''' </summary>
    <DispId(2)> Function GetMPIsotropic(Name As String, ByRef E As Double, ByRef U As Double, ByRef A As Double, ByRef G As Double, Temp As Double) As Integer
    <DispId(3)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer
    ''' <summary>
    ''' The _1 readers share one shape. Name comes first and Temp last, both by value, and
    ''' everything between comes back ByRef. SSType and SSHysType are plain Integers rather than
    ''' enums.
    ''' </summary>
    <DispId(4)> Function GetOConcrete_1(Name As String, ByRef Fc As Double, ByRef IsLightweight As Boolean, ByRef FcsFactor As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef StrainAtFc As Double, ByRef StrainUltimate As Double, ByRef FinalSlope As Double, ByRef FrictionAngle As Double, ByRef DilatationalAngle As Double, Temp As Double) As Integer
    <DispId(5)> Function GetORebar_1(Name As String, ByRef Fy As Double, ByRef Fu As Double, ByRef EFy As Double, ByRef EFu As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef StrainAtHardening As Double, ByRef StrainUltimate As Double, ByRef FinalSlope As Double, ByRef UseCaltransSSDefaults As Boolean, Temp As Double) As Integer
    <DispId(6)> Function GetOSteel_1(Name As String, ByRef Fy As Double, ByRef Fu As Double, ByRef EFy As Double, ByRef EFu As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef StrainAtHardening As Double, ByRef StrainAtMaxStress As Double, ByRef StrainAtRupture As Double, ByRef FinalSlope As Double, Temp As Double) As Integer
    <DispId(7)> Function GetOTendon_1(Name As String, ByRef Fy As Double, ByRef Fu As Double, ByRef SSType As Integer, ByRef SSHysType As Integer, ByRef FinalSlope As Double, Temp As Double) As Integer
    ''' <summary>
    ''' W and M come back ByRef for the given Temp.
    ''' </summary>
    <DispId(8)> Function GetWeightAndMass(Name As String, ByRef W As Double, ByRef M As Double, Temp As Double) As Integer
End Interface
