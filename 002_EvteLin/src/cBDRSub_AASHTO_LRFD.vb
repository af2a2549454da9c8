' Gives read and write access to an integer check type stored under a request name. Two read-only
' properties hand out the column strength and column service crack parameter interfaces.
Imports System.Runtime.InteropServices

<Guid("98E1B6B6-8A56-404B-85BC-A3F462F269FC")> _
Public Interface cBDRSub_AASHTO_LRFD
   <DispId(1)> ReadOnly Property ColumnStrength () As cBDRSub_AASHTO_LRFD_ColumnStrength
   <DispId(2)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
   <DispId(3)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
   <DispId(4)> ReadOnly Property ColumnServiceCrack () As cBDRSub_AASHTO_LRFD_ColumnServiceCrack
End Interface
