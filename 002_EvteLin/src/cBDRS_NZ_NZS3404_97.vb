' Declares the root COM interface for the NZS3404_97 checks. Its properties return ConcBox,
' ConcBox2 and PrecastComp parameter interfaces, and Get/Set pairs cover the check type and live
' load distribution keyed by request name.
Imports System.Runtime.InteropServices

''' <summary>
''' ComVisible(True) exposes the interface to COM regardless of the assembly default.
''' InterfaceIsDual gives both vtable and IDispatch access, so member order and DispIds together
''' form the contract.
''' </summary>
<Guid("742D8886-B888-4FFF-9CF0-615D985DA366"), ComVisible(True), InterfaceType(ComInterfaceType.InterfaceIsDual)>
Public Interface cBDRS_NZ_NZS3404_97

	<DispId(1)>
	ReadOnly Property ConcBoxFlexure() As cBDRS_NZS3404_97_CBoxFlex

	<DispId(2)>
	ReadOnly Property ConcBoxShear() As cBDRS_NZS3404_97_CBoxShr

	<DispId(3)>
	ReadOnly Property ConcBoxStress() As cBDRS_NZS3404_97_CBoxStr

	<DispId(4)>
	ReadOnly Property ConcBox2Flexure() As cBDRS_NZS3404_97_CBox2Flex

	<DispId(5)>
	ReadOnly Property ConcBox2Shear() As cBDRS_NZS3404_97_CBox2Shr

	<DispId(6)>
	ReadOnly Property ConcBox2Stress() As cBDRS_NZS3404_97_CBox2Str

	''' <summary>
	''' DispIds 7, 8, 12 and 13 match the numbers cBDRS_CAN_CSA_S6_06 and cBDRS_EUROCODE use for the
	''' same four functions.
	''' </summary>
	<DispId(7)>
	Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer

	<DispId(8)>
	Function GetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByRef Value As Double) As Integer

	<DispId(9)>
	ReadOnly Property PrecastCompFlexure() As cBDRS_NZS3404_97_PCCompFlex

	<DispId(10)>
	ReadOnly Property PrecastCompShear() As cBDRS_NZS3404_97_PCCompShr

	<DispId(11)>
	ReadOnly Property PrecastCompStress() As cBDRS_NZS3404_97_PCCompStr

	<DispId(12)>
	Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer

	<DispId(13)>
	Function SetLiveLoadDistrib(ByVal RequestName As String, ByVal Item As Integer, ByVal Value As Double) As Integer

End Interface
