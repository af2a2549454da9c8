' Declares the root COM interface for one design code. Its read-only properties hand out one
' parameter interface per check, covering ConcBox, ConcBox2, PrecastComp, SteelIComp and
' SteelUComp, and their rating variants. Two request-scoped Get/Set pairs cover the check type and
' the live load distribution. A caller fetches a sub-interface from a property, then reads or
' writes its values by request name and item index. Every function reports through its Integer
' return and hands read values back through a ByRef argument.
Imports System.Runtime.InteropServices

''' <summary>
''' The Guid fixes the interface identifier that COM clients query for. Changing it makes this a
''' different COM type, and existing clients can no longer obtain it.
''' </summary>
<Guid("0071CA4C-A2CF-420C-AF11-BBC756322CF4")>
Public Interface cBDRS_CAN_CSA_S6_06

	''' <summary>
	''' Each DispId gives late-bound callers a fixed dispatch number for its member, so renumbering
	''' or reusing one sends cached calls to the wrong member. With no InterfaceType attribute, the
	''' interface is exported as dual, so declaration order also fixes the vtable slots used by
	''' early-bound clients.
	''' </summary>
	<DispId(1)>
	ReadOnly Property ConcBoxFlexure() As cBDRS_CANCSAS606_CBoxFlex

	<DispId(2)>
	ReadOnly Property ConcBoxShear() As cBDRS_CANCSAS606_CBoxShr

	<DispId(3)>
	ReadOnly Property ConcBoxStress() As cBDRS_CANCSAS606_CBoxStr

	<DispId(4)>
	ReadOnly Property ConcBox2Flexure() As cBDRS_CANCSAS606_CBox2Flex

	<DispId(5)>
	ReadOnly Property ConcBox2Shear() As cBDRS_CANCSAS606_CBox2Shr

	<DispId(6)>
	ReadOnly Property ConcBox2Stress() As cBDRS_CANCSAS606_CBox2Str

	''' <summary>
	''' CheckType comes back through the ByRef argument, leaving the Integer return as the call's
	''' status. SetCheckType at DispId 12 takes the same pair with CheckType ByVal.
	''' </summary>
	<DispId(7)>
	Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer

	''' <summary>
	''' A value is addressed by RequestName plus Item. SetLiveLoadDistrib at DispId 13 takes the
	''' identical pair, with Value passed ByVal instead of ByRef.
	''' </summary>
	<DispId(8)>
	Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer

	<DispId(9)>
	ReadOnly Property PrecastCompFlexure() As cBDRS_CANCSAS606_PCCompFlex

	<DispId(10)>
	ReadOnly Property PrecastCompShear() As cBDRS_CANCSAS606_PCCompShr

	<DispId(11)>
	ReadOnly Property PrecastCompStress() As cBDRS_CANCSAS606_PCCompStr

	<DispId(12)>
	Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer

	<DispId(13)>
	Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

	''' <summary>
	''' DispIds 14 to 17 return the interfaces declared in cBDRS_CSAS606_SI.vb. Of these, only
	''' cBDRS_CSAS606_SICompCnstNS, at DispId 15, also carries demand parameters.
	''' </summary>
	<DispId(14)>
	ReadOnly Property SteelICompConstruct() As cBDRS_CSAS606_SICompCnstr

	<DispId(15)>
	ReadOnly Property SteelICompConstructNonStgd() As cBDRS_CSAS606_SICompCnstNS

	<DispId(16)>
	ReadOnly Property SteelICompService() As cBDRS_CSAS606_SICompServ

	<DispId(17)>
	ReadOnly Property SteelICompStrength() As cBDRS_CSAS606_SICompStr

	<DispId(18)>
	ReadOnly Property SteelUCompConstruct() As cBDRS_CANCSA_S6_06_SteelUCompConstructibility

	<DispId(19)>
	ReadOnly Property SteelUCompConstructNonStgd() As cBDRS_CANCSA_S6_06_SteelUCompConstructibilityNonStgd

	<DispId(20)>
	ReadOnly Property SteelUCompService() As cBDRS_CANCSA_S6_06_SteelUCompService

	<DispId(21)>
	ReadOnly Property SteelUCompStrength() As cBDRS_CANCSA_S6_06_SteelUCompStrength

	'New Rating Functions

	<DispId(22)>
	ReadOnly Property ConcBoxFlexureRating() As cBDRS_CANCSAS606_CBoxFlexRating

	''' <summary>
	''' The rating properties continue the numbering at 22 through 31, so no number from 1 to 21 is
	''' reused; a further member would take 32.
	''' </summary>
	<DispId(23)>
	ReadOnly Property ConcBoxShearRating() As cBDRS_CANCSAS606_CBoxShrRating

	<DispId(24)>
	ReadOnly Property ConcBox2FlexureRating() As cBDRS_CANCSAS606_CBox2FlexRating

	<DispId(25)>
	ReadOnly Property ConcBox2ShearRating() As cBDRS_CANCSAS606_CBox2ShrRating

	<DispId(26)>
	ReadOnly Property PrecastCompFlexureRating() As cBDRS_CANCSAS606_PCCompFlexRating

	<DispId(27)>
	ReadOnly Property PrecastCompShearRating() As cBDRS_CANCSAS606_PCCompShrRating

	<DispId(28)>
	ReadOnly Property SteelICompServiceRating() As cBDRS_CSAS606_SICompServRating

	''' <summary>
	''' DispIds 28 and 29 return the two SI rating interfaces, which expose only a capacity Get/Set
	''' pair.
	''' </summary>
	<DispId(29)>
	ReadOnly Property SteelICompStrengthRating() As cBDRS_CSAS606_SICompStrRating

	<DispId(30)>
	ReadOnly Property SteelUCompServiceRating() As cBDRS_CANCSA_S6_06_SteelUCompServiceRating

	<DispId(31)>
	ReadOnly Property SteelUCompStrengthRating() As cBDRS_CANCSA_S6_06_SteelUCompStrengthRating

End Interface
