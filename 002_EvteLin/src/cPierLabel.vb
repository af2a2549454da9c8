Imports System.Runtime.InteropServices

''' <summary>
''' Pier labels: section properties of a pier on each story it spans.
''' </summary>
<Guid("64EA0EF2-D255-4F5B-A1F6-13658B6F33CD")>
Public Interface cPierLabel
    <DispId(1)> Function GetSectionProperties(Name As String, ByRef NumberStories As Integer, ByRef StoryName() As String, ByRef AxisAngle() As Double, ByRef NumAreaObjs() As Integer, ByRef NumLineObjs() As Integer, ByRef WidthBot() As Double, ByRef ThicknessBot() As Double, ByRef WidthTop() As Double, ByRef ThicknessTop() As Double, ByRef MatProp() As String, ByRef XI() As Double, ByRef YI() As Double, ByRef ZI() As Double, ByRef XJ() As Double, ByRef YJ() As Double, ByRef ZJ() As Double) As Integer
End Interface
