' Declares the COM parameter interfaces that the properties of cBDRS_EUROCODE return, one per
' member type and limit state. Values are addressed by a request name and an integer item, getters
' pass the value back through a ByRef argument, and every function returns an Integer. The shear
' interfaces add string Get/Set pairs next to the numeric ones, and cBDRS_EUROCODE_SICmpCnstNS
' adds demand values keyed by a demand name. The rest carry a single capacity pair. Identical
' shapes still get separate Guids, so each is its own COM type.
Imports System.Runtime.InteropServices

''' <summary>
''' This is returned by ConcBox2Crack at DispId 25. In every two-member interface here,
''' GetCapacityParam is DispId 1 and SetCapacityParam is DispId 2. The interfaces are declared in
''' type-name order rather than property order, which has no effect on COM, since Guid and DispId
''' fix identity.
''' </summary>
<Guid("4080C238-4EFD-45E5-A28B-CBFB913C0872")> Public Interface cBDRS_EUROCODE_CBox2Crack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcBox2Flexure at DispId 4, and it is capacity-only.
''' </summary>
<Guid("504B4A51-8D6B-475B-A8D3-3645D1C0704A")> Public Interface cBDRS_EUROCODE_CBox2Flex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcBox2Shear at DispId 5. The string pair sits at DispIds 2 and 4, so
''' SetCapacityParam is DispId 3 here but 2 in the two-member interfaces.
''' </summary>
<Guid("9FF67672-6616-455E-9556-D80E2A001E7C")> Public Interface cBDRS_EUROCODE_CBox2Shr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	''' <summary>
	''' Value is a ByRef String, marshalled as a BSTR by default. A caller receives the text in the
	''' same variable it passed in, while the Integer return stays the status.
	''' </summary>
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' This is returned by ConcBox2Stress at DispId 6.
''' </summary>
<Guid("2781A5B4-4F40-4B6F-BE19-72A07CBE2AAA")> Public Interface cBDRS_EUROCODE_CBox2Str
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcBoxCrack at DispId 24. The crack interfaces use the same capacity-only
''' layout as the flexure ones.
''' </summary>
<Guid("3F3ECCBC-D622-4BE9-9D96-02894AF0C673")> Public Interface cBDRS_EUROCODE_CBoxCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcBoxFlexure at DispId 1.
''' </summary>
<Guid("61AF6FD3-228A-4FDF-BC46-4CACA16B6803")> Public Interface cBDRS_EUROCODE_CBoxFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcBoxShear at DispId 2, with the same four-member numeric-plus-string
''' layout as cBDRS_EUROCODE_CBox2Shr.
''' </summary>
<Guid("C7807926-A9C2-4150-84DF-63DDA63F5301")> Public Interface cBDRS_EUROCODE_CBoxShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' This is returned by ConcBoxStress at DispId 3.
''' </summary>
<Guid("6E3AE9E7-D350-48BE-92A1-92D4836E04F1")> Public Interface cBDRS_EUROCODE_CBoxStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcTBeamCrack at DispId 30, the last of the ConcTBeam group.
''' </summary>
<Guid("491CE205-0093-4E1F-A757-F2546F82B4EC")> Public Interface cBDRS_EUROCODE_ConTBeamCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcTBeamFlexure at DispId 27, the first of the ConcTBeam group.
''' </summary>
<Guid("C43FDE26-83A7-4866-8EC2-ED7E69E6DB17")> Public Interface cBDRS_EUROCODE_ConTBeamFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcTBeamShear at DispId 28. It has the shear layout, with the string getter
''' at DispId 2 and the string setter at DispId 4.
''' </summary>
<Guid("BAF93827-A169-4197-BFF0-108DB104F06F")> Public Interface cBDRS_EUROCODE_ConTBeamShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' This is returned by ConcTBeamStress at DispId 29.
''' </summary>
<Guid("4921080B-287F-435B-A160-D7D229BA5C25")> Public Interface cBDRS_EUROCODE_ConTBeamStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcSlabCrack at DispId 34.
''' </summary>
<Guid("74C2CAC6-59D9-4180-9981-DD5960A869AB")> Public Interface cBDRS_EUROCODE_ConcSlabCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcSlabFlexure at DispId 31.
''' </summary>
<Guid("069BCAA1-C6C8-42DC-8BE2-E9318593B689")> Public Interface cBDRS_EUROCODE_ConcSlabFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcSlabShear at DispId 32. Numeric and string values share the same
''' RequestName and Item addressing.
''' </summary>
<Guid("65CA4F8A-7399-44C1-B19B-F7C73755643A")> Public Interface cBDRS_EUROCODE_ConcSlabShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' This is returned by ConcSlabStress at DispId 33.
''' </summary>
<Guid("112392AB-97E9-408E-ABFF-B60D825EF40A")> Public Interface cBDRS_EUROCODE_ConcSlabStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcSolidCrack at DispId 38, the highest DispId in cBDRS_EUROCODE.
''' </summary>
<Guid("A19982D9-018B-4F6C-85BB-45C343053A5A")> Public Interface cBDRS_EUROCODE_ConcSolidCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcSolidFlexure at DispId 35.
''' </summary>
<Guid("A531D40E-E72D-46AB-A08B-4BF9C468E0A3")> Public Interface cBDRS_EUROCODE_ConcSolidFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by ConcSolidShear at DispId 36, in the shear layout.
''' </summary>
<Guid("40F33FAC-EB3E-43FF-9435-2EAE5E97E6B2")> Public Interface cBDRS_EUROCODE_ConcSolidShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' This is returned by ConcSolidStress at DispId 37.
''' </summary>
<Guid("CDEE0B5E-30DE-4CB8-B47A-FCFD7003AD9F")> Public Interface cBDRS_EUROCODE_ConcSolidStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by PrecastCompCrack at DispId 26.
''' </summary>
<Guid("D510754C-7661-48C0-8BE2-D2450B075CC4")> Public Interface cBDRS_EUROCODE_PCCompCrack
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by PrecastCompFlexure at DispId 9.
''' </summary>
<Guid("70454A55-81BD-4006-BCBF-A66D6A9991AE")> Public Interface cBDRS_EUROCODE_PCCompFlex
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by PrecastCompShear at DispId 10, in the shear layout.
''' </summary>
<Guid("F592D89A-63B5-45A6-A89D-07AB7861F5ED")> Public Interface cBDRS_EUROCODE_PCCompShr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As String) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetCapacityParamString(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As String) As Integer
End Interface

''' <summary>
''' This is returned by PrecastCompStress at DispId 11.
''' </summary>
<Guid("40BBF393-FA29-460E-A379-3394B33A76A0")> Public Interface cBDRS_EUROCODE_PCCompStr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by SteelICompConstructNonStgd at DispId 15, and it is the only interface in the
''' file with demand members. DemandName comes before Item, and the DispIds run Get capacity, Get
''' demand, Set capacity, Set demand.
''' </summary>
<Guid("FDC1C6EB-9AD6-493F-B07D-4E3B5D0AA227")> Public Interface cBDRS_EUROCODE_SICmpCnstNS
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function GetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(3)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
	<DispId(4)> Function SetDemandParam(ByVal RequestName As String, ByVal DemandName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by SteelICompConstruct at DispId 14 and is capacity-only.
''' </summary>
<Guid("7D1BAF8D-0940-4823-B9B5-2E028B46075E")> Public Interface cBDRS_EUROCODE_SICmpCnstr
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface

''' <summary>
''' This is returned by SteelICompService at DispId 17.
''' </summary>
<Guid("23081615-8BF7-403B-992E-71D9EF6CD3DC")> Public Interface cBDRS_EUROCODE_SICompServ
	<DispId(1)> Function GetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer
	<DispId(2)> Function SetCapacityParam(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer
End Interface
