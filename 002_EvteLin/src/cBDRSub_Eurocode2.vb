' Gives read and write access to an integer check type stored under a request name, and exposes
' the column strength parameter interface through a read-only property.
Imports System.Runtime.InteropServices

<Guid("FD800E9F-56C6-4E27-94A1-52ACDFCCB5F9")> _
Public Interface cBDRSub_Eurocode2
   <DispId(1)> ReadOnly Property ColumnStrength () As cBDRSub_Eurocode2_ColumnStrength
   <DispId(2)> Function GetCheckType(ByVal RequestName As String, ByRef CheckType As Integer) As Integer
   <DispId(3)> Function SetCheckType(ByVal RequestName As String, ByVal CheckType As Integer) As Integer
End Interface
