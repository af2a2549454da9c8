' Gives one COM entry point for a design request's per-check parameter objects, together with the
' request-level check type and live-load distribution settings. Each ReadOnly property returns its
' own interface, and those interfaces share a Get/Set pattern keyed by RequestName and Item. A
' caller first takes the property for the check it needs, then calls GetCapacityParam or
' SetCapacityParam on the returned object. DispIds run 1 to 55 in declaration order and serve as
' the late-bound dispatch keys, so renumbering or reusing one changes what existing IDispatch
' callers reach.
Option Strict Off
Option Explicit On
' API class cBDRS_AASHTO_LRFD_2007
<System.Runtime.InteropServices.Guid("EE97876B-76FC-403D-A184-E409196BC71A")> _
Public Interface cBDRS_AASHTO_LRFD_2007
	
	''' <summary>
	''' DispIds 1 to 7 cover the ConcBox checks, each returning a different AA_L_07 interface type.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> ReadOnly Property ConcBoxFlexure() As cBDRS_AA_L_07_CBoxFlex

	<System.Runtime.InteropServices.DispId(2)> ReadOnly Property ConcBoxFlexureRating() As cBDRS_AA_L_07_CBoxFlexRt
	
	<System.Runtime.InteropServices.DispId(3)> ReadOnly Property ConcBoxMinBarRating() As cBDRS_AA_L_07_CBoxMinBarRt
	
	<System.Runtime.InteropServices.DispId(4)> ReadOnly Property ConcBoxPrincipal() As cBDRS_AA_L_07_CBoxPrin
	
	<System.Runtime.InteropServices.DispId(5)> ReadOnly Property ConcBoxShear() As cBDRS_AA_L_07_CBoxShear

	<System.Runtime.InteropServices.DispId(6)> ReadOnly Property ConcBoxShearRating() As cBDRS_AA_L_07_CBoxShearRt
	
	<System.Runtime.InteropServices.DispId(7)> ReadOnly Property ConcBoxStress() As cBDRS_AA_L_07_CBoxStress

	''' <summary>
	''' The ConcBox2 accessors at 8 to 13 mirror ConcBox with separate interface types, so the two
	''' families are configured independently.
	''' </summary>
	<System.Runtime.InteropServices.DispId(8)> ReadOnly Property ConcBox2Flexure() As cBDRS_AA_L_07_CBox2Flex

	<System.Runtime.InteropServices.DispId(9)> ReadOnly Property ConcBox2FlexureRating() As cBDRS_AA_L_07_CBox2FlexRt

	<System.Runtime.InteropServices.DispId(10)> ReadOnly Property ConcBox2MinBarRating() As cBDRS_AA_L_07_CBox2MinBarRt

	<System.Runtime.InteropServices.DispId(11)> ReadOnly Property ConcBox2Shear() As cBDRS_AA_L_07_CBox2Shear

	<System.Runtime.InteropServices.DispId(12)> ReadOnly Property ConcBox2ShearRating() As cBDRS_AA_L_07_CBox2ShearRt

	<System.Runtime.InteropServices.DispId(13)> ReadOnly Property ConcBox2Stress() As cBDRS_AA_L_07_CBox2Stress

	'/***************************************************************/
	<System.Runtime.InteropServices.DispId(14)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer

	'/***************************************************************/
	<System.Runtime.InteropServices.DispId(15)> Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	
	''' <summary>
	''' The precast composite accessors (16 to 21) follow the request-level methods at 14 and 15, so
	''' DispIds track file order rather than grouping by family.
	''' </summary>
	<System.Runtime.InteropServices.DispId(16)> ReadOnly Property PrecastCompFlexure() As cBDRS_AA_L_07_PCCompFlex
	
	<System.Runtime.InteropServices.DispId(17)> ReadOnly Property PrecastCompFlexureRating() As cBDRS_AA_L_07_PCCFlexRt
	
	<System.Runtime.InteropServices.DispId(18)> ReadOnly Property PrecastCompMinBarRating() As cBDRS_AA_L_07_PCCMinBarRt
	
	<System.Runtime.InteropServices.DispId(19)> ReadOnly Property PrecastCompShear() As cBDRS_AA_L_07_PCCompShear
	
	<System.Runtime.InteropServices.DispId(20)> ReadOnly Property PrecastCompShearRating() As cBDRS_AA_L_07_PCCShearRt
	
	<System.Runtime.InteropServices.DispId(21)> ReadOnly Property PrecastCompStress() As cBDRS_AA_L_07_PCCompStress
	
	'/***************************************************************/
	<System.Runtime.InteropServices.DispId(22)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
	
	'/***************************************************************/
	<System.Runtime.InteropServices.DispId(23)> Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	
	<System.Runtime.InteropServices.DispId(24)> ReadOnly Property SteelICompConstruct() As cBDRS_AA_L_07_SICompConstr
	
	<System.Runtime.InteropServices.DispId(25)> ReadOnly Property SteelICompConstructNonStgd() As cBDRS_AA_L_07_SICompConstNS
	
	<System.Runtime.InteropServices.DispId(26)> ReadOnly Property SteelICompService() As cBDRS_AA_L_07_SICompServ
	
	<System.Runtime.InteropServices.DispId(27)> ReadOnly Property SteelICompServiceRating() As cBDRS_AA_L_07_SICompServRt
	
	<System.Runtime.InteropServices.DispId(28)> ReadOnly Property SteelICompStrength() As cBDRS_AA_L_07_SICompStr
	
	<System.Runtime.InteropServices.DispId(29)> ReadOnly Property SteelICompStrengthRating() As cBDRS_AA_L_07_SICompStrRt
	
	''' <summary>
	''' These two NonComp rating accessors are the only non-composite entries in this interface.
	''' </summary>
	<System.Runtime.InteropServices.DispId(30)> ReadOnly Property SteelINonCompServiceRating() As cBDRS_AA_L_07_SINCompServRt
	
	<System.Runtime.InteropServices.DispId(31)> ReadOnly Property SteelINonCompStrengthRating() As cBDRS_AA_L_07_SINCompStrRt
	
	''' <summary>
	''' Steel U composite accessors begin here, but the rating accessors for this family sit at 40
	''' and 41 and fatigue at 55, so the family's DispIds are not contiguous.
	''' </summary>
	<System.Runtime.InteropServices.DispId(32)> ReadOnly Property SteelUCompConstruct() As cBDRS_AA_L_07_SUCompConstr
	
	<System.Runtime.InteropServices.DispId(33)> ReadOnly Property SteelUCompConstructNonStgd() As cBDRS_AA_L_07_SUCompConstNS
	
	<System.Runtime.InteropServices.DispId(34)> ReadOnly Property SteelUCompService() As cBDRS_AA_L_07_SUCompServ
	
	<System.Runtime.InteropServices.DispId(35)> ReadOnly Property SteelUCompStrength() As cBDRS_AA_L_07_SUCompStr
	
	<System.Runtime.InteropServices.DispId(36)> ReadOnly Property SteelICompFatigue() As cBDRS_AA_L_07_SICompFatig
	
	''' <summary>
	''' The slab checks take 37 to 39, and the slab service rating comes later at 42.
	''' </summary>
	<System.Runtime.InteropServices.DispId(37)> ReadOnly Property ConcSlabStress() As cBDRS_AA_L_07_CSlabStress
	
	<System.Runtime.InteropServices.DispId(38)> ReadOnly Property ConcSlabShear() As cBDRS_AA_L_07_CSlabShear
	
	<System.Runtime.InteropServices.DispId(39)> ReadOnly Property ConcSlabFlexure() As cBDRS_AA_L_07_CSlabFlex
	
	<System.Runtime.InteropServices.DispId(40)> ReadOnly Property SteelUCompStrengthRating() As cBDRS_AA_L_07_SUCompStrRt
	
	<System.Runtime.InteropServices.DispId(41)> ReadOnly Property SteelUCompServiceRating() As cBDRS_AA_L_07_SUCompServRt
	
	''' <summary>
	''' Each service-rating accessor from 42 to 45 returns an interface that adds string-valued
	''' parameter methods alongside the numeric ones.
	''' </summary>
	<System.Runtime.InteropServices.DispId(42)> ReadOnly Property ConcSlabServiceRating() As cBDRS_AA_L_07_CSlabServiceRt
	
	<System.Runtime.InteropServices.DispId(43)> ReadOnly Property ConcBoxServiceRating() As cBDRS_AA_L_07_CBoxServiceRt
	
	<System.Runtime.InteropServices.DispId(44)> ReadOnly Property ConcBox2ServiceRating() As cBDRS_AA_L_07_CBox2ServiceRt
	
	<System.Runtime.InteropServices.DispId(45)> ReadOnly Property PrecastCompServiceRating() As cBDRS_AA_L_07_PCCServiceRt
	
	''' <summary>
	''' Unlike ConcBoxPrincipal at DispId 4, the interface returned here also has string-valued
	''' Get/Set methods.
	''' </summary>
	<System.Runtime.InteropServices.DispId(46)> ReadOnly Property PrecastCompPrincipal() As cBDRS_AA_L_07_PCCompPrincipal
	
	''' <summary>
	''' Box tendon comes at 47, after the precast accessors, so the box-related DispIds are split.
	''' </summary>
	<System.Runtime.InteropServices.DispId(47)> ReadOnly Property ConcBoxTendon() As cBDRS_AA_L_07_CBoxTendon
	
	''' <summary>
	''' The T-beam accessors fill 48 to 54.
	''' </summary>
	<System.Runtime.InteropServices.DispId(48)> ReadOnly Property ConcTBeamStress() As cBDRS_AA_L_07_CTBeamStress
	
	<System.Runtime.InteropServices.DispId(49)> ReadOnly Property ConcTBeamShear() As cBDRS_AA_L_07_CTBeamShear
	
	<System.Runtime.InteropServices.DispId(50)> ReadOnly Property ConcTBeamFlexure() As cBDRS_AA_L_07_CTBeamFlex
	
	<System.Runtime.InteropServices.DispId(51)> ReadOnly Property ConcTBeamFlexureRating() As cBDRS_AA_L_07_CTBeamFlexRt
	
	<System.Runtime.InteropServices.DispId(52)> ReadOnly Property ConcTBeamMinBarRating() As cBDRS_AA_L_07_CTBeamMinBarRt
	
	<System.Runtime.InteropServices.DispId(53)> ReadOnly Property ConcTBeamShearRating() As cBDRS_AA_L_07_CTBeamShearRt
	
	<System.Runtime.InteropServices.DispId(54)> ReadOnly Property ConcTBeamServiceRating() As cBDRS_AA_L_07_CTBeamServiceRt
	
	''' <summary>
	''' SteelUCompFatigue is the last DispId at 55, so a new member must take an unused number to
	''' keep earlier DispIds unchanged.
	''' </summary>
	<System.Runtime.InteropServices.DispId(55)> ReadOnly Property SteelUCompFatigue() As cBDRS_AA_L_07_SUCompFatig
	
End Interface
