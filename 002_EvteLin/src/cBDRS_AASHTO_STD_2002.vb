' Declares the COM interface for the AASHTO_STD_2002 box checks. It offers four ReadOnly
' accessors, for flexure, principal, shear and stress parameter objects, plus a Get/Set pair for
' the request's check type.
Option Strict Off
Option Explicit On
' API class cBDRS_AASHTO_STD_2002
<System.Runtime.InteropServices.Guid("5FF1F360-CF98-4F05-8DDE-3E37539ED6C9")> _
Public Interface cBDRS_AASHTO_STD_2002
	
	''' <summary>
	''' Each accessor returns an AA_S_02 interface type, separate from the AA_L_07 types even where
	''' the property names match.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> ReadOnly Property ConcBoxFlexure() As cBDRS_AA_S_02_CBoxFlex
	
	<System.Runtime.InteropServices.DispId(2)> ReadOnly Property ConcBoxPrincipal() As cBDRS_AA_S_02_CBoxPrin
	
	<System.Runtime.InteropServices.DispId(3)> ReadOnly Property ConcBoxShear() As cBDRS_AA_S_02_CBoxShear
	
	<System.Runtime.InteropServices.DispId(4)> ReadOnly Property ConcBoxStress() As cBDRS_AA_S_02_CBoxStress
	
	'/***************************************************************/
	<System.Runtime.InteropServices.DispId(5)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
	
	'/***************************************************************/
	<System.Runtime.InteropServices.DispId(6)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
	
End Interface
