Imports System.Runtime.InteropServices

<Guid("5DBDE99D-E957-40C1-8480-F4C5F94681F4")> _
Public Interface cBDRS_IRC2011
    'Concrete Design Codes
    <DispId(1)> ReadOnly Property ConcBoxFlexure() As cBDRS_IRC2011_CBoxFlex
    <DispId(2)> ReadOnly Property ConcBoxShear() As cBDRS_IRC2011_CBoxShr
    <DispId(3)> ReadOnly Property ConcBoxStress() As cBDRS_IRC2011_CBoxStr
    <DispId(4)> ReadOnly Property ConcBox2Flexure() As cBDRS_IRC2011_CBox2Flex
    <DispId(5)> ReadOnly Property ConcBox2Shear() As cBDRS_IRC2011_CBox2Shr
    <DispId(6)> ReadOnly Property ConcBox2Stress() As cBDRS_IRC2011_CBox2Str
    ''' <summary>
    ''' GetCheckType hands the check type back through its ByRef argument and gives a separate
    ''' Integer result; SetCheckType takes the same Integer by value.
    ''' </summary>
    <DispId(7)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
    <DispId(8)> Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
    <DispId(9)> ReadOnly Property PrecastCompFlexure() As cBDRS_IRC2011_PCCompFlex
    <DispId(10)> ReadOnly Property PrecastCompShear() As cBDRS_IRC2011_PCCompShr
    <DispId(11)> ReadOnly Property PrecastCompStress() As cBDRS_IRC2011_PCCompStr
    <DispId(12)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
    <DispId(13)> Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

    'Steel Design Codes
    <DispId(14)> ReadOnly Property SteelICompConstruct() As cBDRS_IRC2010_SteelICompConstructibility
    ''' <summary>
    ''' Every property is ReadOnly, so callers cannot swap a sub-interface, only call into it; the
    ''' NonStgd ones also carry demand parameters keyed by a demand name.
    ''' </summary>
    <DispId(15)> ReadOnly Property SteelICompConstructNonStgd() As cBDRS_IRC2010_SteelICompConstructibilityNonStgd
    <DispId(16)> ReadOnly Property SteelICompRebar() As cBDRS_IRC2010_SteelICompRebar
    <DispId(17)> ReadOnly Property SteelICompService() As cBDRS_IRC2010_SteelICompService
    <DispId(18)> ReadOnly Property SteelICompStrength() As cBDRS_IRC2010_SteelICompStrength
    <DispId(19)> ReadOnly Property SteelUCompConstruct() As cBDRS_IRC2010_SteelUCompConstructibility
    <DispId(20)> ReadOnly Property SteelUCompConstructNonStgd() As cBDRS_IRC2010_SteelUCompConstructibilityNonStgd
    <DispId(21)> ReadOnly Property SteelUCompRebar() As cBDRS_IRC2010_SteelUCompRebar
    <DispId(22)> ReadOnly Property SteelUCompService() As cBDRS_IRC2010_SteelUCompService
    <DispId(23)> ReadOnly Property SteelUCompStrength() As cBDRS_IRC2010_SteelUCompStrength
    ''' <summary>
    ''' Slab and T-beam properties sit after the steel block with DispIds 24 to 29; DispIds are
    ''' fixed per member, so a new member must take an unused number rather than renumber these.
    ''' </summary>
    <DispId(24)> ReadOnly Property ConcSlabFlexure() As cBDRS_IRC2011_ConcSlabFlex
    <DispId(25)> ReadOnly Property ConcSlabShear() As cBDRS_IRC2011_ConcSlabShr
    <DispId(26)> ReadOnly Property ConcSlabStress() As cBDRS_IRC2011_ConcSlabStr
    <DispId(27)> ReadOnly Property ConcTBeamFlexure() As cBDRS_IRC2011_ConcTBeamFlex
    <DispId(28)> ReadOnly Property ConcTBeamShear() As cBDRS_IRC2011_ConcTBeamShr
    <DispId(29)> ReadOnly Property ConcTBeamStress() As cBDRS_IRC2011_ConcTBeamStr

End Interface
