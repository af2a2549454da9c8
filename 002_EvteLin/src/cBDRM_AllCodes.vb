' Defines a COM interface that only reads a request's check type as an Integer; it declares no
' setter.
Option Strict Off
Option Explicit On
' API class cBDRM_AllCodes
<System.Runtime.InteropServices.Guid("6942BF01-DF5F-4DB7-BD68-BDEB848A15F6")> _
Public Interface cBDRM_AllCodes

	<System.Runtime.InteropServices.DispId(1)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer

End Interface
