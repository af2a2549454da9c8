' Gives read and write access to an integer check type stored under a request name. Two read-only
' properties hand out the column strength and column service crack parameter interfaces.
Imports System.Runtime.InteropServices

<Guid("5AC947D3-BB9A-403D-8655-2EA322BFBE2B")> _
Public Interface cBDRSub_IRC_112
   <DispId(1)> ReadOnly Property ColumnStrength () As cBDRSub_IRC_112_ColumnStrength
   <DispId(2)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
   <DispId(3)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
   <DispId(4)> ReadOnly Property ColumnServiceCrack () As cBDRSub_IRC_112_ColumnServiceCrack
End Interface
