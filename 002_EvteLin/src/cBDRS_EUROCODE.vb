' Declares the root COM interface for the Eurocode checks. Read-only properties return one
' parameter interface per member type and limit state. Two Get/Set function pairs handle the check
' type and the live load distribution for a named request. Members are numbered 1 to 38; the
' crack, T-beam, slab and solid properties from DispId 24 on follow the steel ones.
Imports System.Runtime.InteropServices

''' <summary>
''' Member names shared with cBDRS_CAN_CSA_S6_06 do not keep their DispIds. For example,
''' SteelICompService is 16 there and 17 here, because SteelICompRebar takes 16. A late-bound client
''' written against one interface cannot reuse its cached numbers on the other.
''' </summary>
<Guid("B805C492-64F5-4E97-8E55-C0D28609DFD6")>
Public Interface cBDRS_EUROCODE

	<DispId(1)>
	ReadOnly Property ConcBoxFlexure() As cBDRS_EUROCODE_CBoxFlex

	<DispId(2)>
	ReadOnly Property ConcBoxShear() As cBDRS_EUROCODE_CBoxShr

	<DispId(3)>
	ReadOnly Property ConcBoxStress() As cBDRS_EUROCODE_CBoxStr

	<DispId(4)>
	ReadOnly Property ConcBox2Flexure() As cBDRS_EUROCODE_CBox2Flex

	<DispId(5)>
	ReadOnly Property ConcBox2Shear() As cBDRS_EUROCODE_CBox2Shr

	<DispId(6)>
	ReadOnly Property ConcBox2Stress() As cBDRS_EUROCODE_CBox2Str

	''' <summary>
	''' The check-type pair (DispIds 7 and 12) and the live load pair (8 and 13) are the only
	''' members that take arguments. Every other member is a parameterless property returning a
	''' sub-interface.
	''' </summary>
	<DispId(7)>
	Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer

	<DispId(8)>
	Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer

	<DispId(9)>
	ReadOnly Property PrecastCompFlexure() As cBDRS_EUROCODE_PCCompFlex

	<DispId(10)>
	ReadOnly Property PrecastCompShear() As cBDRS_EUROCODE_PCCompShr

	<DispId(11)>
	ReadOnly Property PrecastCompStress() As cBDRS_EUROCODE_PCCompStr

	<DispId(12)>
	Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer

	<DispId(13)>
	Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

	<DispId(14)>
	ReadOnly Property SteelICompConstruct() As cBDRS_EUROCODE_SICmpCnstr

	<DispId(15)>
	ReadOnly Property SteelICompConstructNonStgd() As cBDRS_EUROCODE_SICmpCnstNS

	<DispId(16)>
	ReadOnly Property SteelICompRebar() As cBDRS_EUROCODE_SICompSrvRb

	<DispId(17)>
	ReadOnly Property SteelICompService() As cBDRS_EUROCODE_SICompServ

	<DispId(18)>
	ReadOnly Property SteelICompStrength() As cBDRS_EUROCODE_SICompUlt

	<DispId(19)>
	ReadOnly Property SteelUCompConstruct() As cBDRS_EUROCODE_SteelUCompConstructibility

	<DispId(20)>
	ReadOnly Property SteelUCompConstructNonStgd() As cBDRS_EUROCODE_SteelUCompConstructibilityNonStgd

	''' <summary>
	''' SteelUCompRebar at DispId 21 shifts SteelUCompService and SteelUCompStrength to 22 and 23,
	''' two above their numbers in cBDRS_CAN_CSA_S6_06.
	''' </summary>
	<DispId(21)>
	ReadOnly Property SteelUCompRebar() As cBDRS_EUROCODE_SteelUCompServiceRebar

	<DispId(22)>
	ReadOnly Property SteelUCompService() As cBDRS_EUROCODE_SteelUCompService

	<DispId(23)>
	ReadOnly Property SteelUCompStrength() As cBDRS_EUROCODE_SteelUCompUltimate

	'New Concrete Stress Limit States
	<DispId(24)>
	ReadOnly Property ConcBoxCrack() As cBDRS_EUROCODE_CBoxCrack

	<DispId(25)>
	ReadOnly Property ConcBox2Crack() As cBDRS_EUROCODE_CBox2Crack

	<DispId(26)>
	ReadOnly Property PrecastCompCrack() As cBDRS_EUROCODE_PCCompCrack

	''' <summary>
	''' The ConcTBeam, ConcSlab and ConcSolid groups each repeat Flexure, Shear, Stress, Crack in
	''' that order. Their DispIds therefore step by four: Flexure is 27, 31 and 35.
	''' </summary>
	<DispId(27)>
	ReadOnly Property ConcTBeamFlexure() As cBDRS_EUROCODE_ConTBeamFlex

	<DispId(28)>
	ReadOnly Property ConcTBeamShear() As cBDRS_EUROCODE_ConTBeamShr

	<DispId(29)>
	ReadOnly Property ConcTBeamStress() As cBDRS_EUROCODE_ConTBeamStr

	<DispId(30)>
	ReadOnly Property ConcTBeamCrack() As cBDRS_EUROCODE_ConTBeamCrack

	<DispId(31)>
	ReadOnly Property ConcSlabFlexure() As cBDRS_EUROCODE_ConcSlabFlex

	<DispId(32)>
	ReadOnly Property ConcSlabShear() As cBDRS_EUROCODE_ConcSlabShr

	<DispId(33)>
	ReadOnly Property ConcSlabStress() As cBDRS_EUROCODE_ConcSlabStr

	<DispId(34)>
	ReadOnly Property ConcSlabCrack() As cBDRS_EUROCODE_ConcSlabCrack

	<DispId(35)>
	ReadOnly Property ConcSolidFlexure() As cBDRS_EUROCODE_ConcSolidFlex

	<DispId(36)>
	ReadOnly Property ConcSolidShear() As cBDRS_EUROCODE_ConcSolidShr

	<DispId(37)>
	ReadOnly Property ConcSolidStress() As cBDRS_EUROCODE_ConcSolidStr

	<DispId(38)>
	ReadOnly Property ConcSolidCrack() As cBDRS_EUROCODE_ConcSolidCrack

End Interface
