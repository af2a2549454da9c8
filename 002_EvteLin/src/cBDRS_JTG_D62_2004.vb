' Exposes one code's check settings through COM: eight read-only ConcBox properties return
' cBDRS_CJ_D62_04 sub-interfaces, and two methods read and write an Integer check type for each
' request name.
Imports System.Runtime.InteropServices

<Guid("E399B575-52C6-4657-9046-A7E076AC5A6D")> _
Public Interface cBDRS_JTG_D62_2004

    <DispId(1)> ReadOnly Property ConcBoxCrackPrincipal() As cBDRS_CJ_D62_04_CBoxCrkPrin
    <DispId(2)> ReadOnly Property ConcBoxCrackStress() As cBDRS_CJ_D62_04_CBoxCrkStr
    <DispId(3)> ReadOnly Property ConcBoxCrackWidth() As cBDRS_CJ_D62_04_CBoxCrkWth
    <DispId(4)> ReadOnly Property ConcBoxFlexure() As cBDRS_CJ_D62_04_CBoxFlex
    <DispId(5)> ReadOnly Property ConcBoxPrincipal() As cBDRS_CJ_D62_04_CBoxPrin
    <DispId(6)> ReadOnly Property ConcBoxShear() As cBDRS_CJ_D62_04_CBoxShear
    <DispId(7)> ReadOnly Property ConcBoxStress() As cBDRS_CJ_D62_04_CBoxStress
    <DispId(8)> ReadOnly Property ConcBoxTendonStress() As cBDRS_CJ_D62_04_CBoxTdnStr

    ''' <summary>
    ''' GetCheckType passes the check type back through its ByRef argument and gives a separate
    ''' Integer result.
    ''' </summary>
    <DispId(9)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer

    <DispId(10)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer


End Interface
