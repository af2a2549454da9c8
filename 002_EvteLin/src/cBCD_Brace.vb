' Defines a COM interface for a brace diaphragm's settings: a brace type, three include flags each
' paired with a section name, and top and bottom work points.
Option Strict Off
Option Explicit On
' API class cBCD_Brace
<System.Runtime.InteropServices.Guid("1518265F-34F4-44B5-BE17-22E37B09A7E6")> _
Public Interface cBCD_Brace
	''' <summary>
	''' Top chord, brace and bottom chord each arrive as an Integer include flag followed by its
	''' section name.
	''' </summary>
	<System.Runtime.InteropServices.DispId(1)> Function GetDiaphragmProp(ByVal Name As String, ByRef BraceType As Integer, ByRef IncludeTopChord As Integer, ByRef SectTopChord As String, ByRef IncludeBrace As Integer, ByRef SectBrace As String, ByRef IncludeBotChord As Integer, ByRef SectBotChord As String, ByRef WorkPointTop As Double, ByRef WorkPointBot As Double) As Integer
	
	''' <summary>
	''' Matches the getter's parameter order, so a read-modify-write passes values through in place.
	''' </summary>
	<System.Runtime.InteropServices.DispId(2)> Function SetDiaphragmProp(ByVal Name As String, ByVal BraceType As Integer, ByVal IncludeTopChord As Integer, ByVal SectTopChord As String, ByVal IncludeBrace As Integer, ByVal SectBrace As String, ByVal IncludeBotChord As Integer, ByVal SectBotChord As String, ByVal WorkPointTop As Double, ByVal WorkPointBot As Double) As Integer

End Interface
