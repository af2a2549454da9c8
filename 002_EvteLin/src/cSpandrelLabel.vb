Imports System.Runtime.InteropServices

''' <summary>
''' Spandrel labels: section properties of a spandrel on each story it spans.
''' </summary>
<Guid("103FACE0-701F-4B7F-B2A4-0146049315C3")>
Public Interface cSpandrelLabel
    <DispId(1)> Function GetSectionProperties(Name As String, ByRef NumberStories As Integer, ByRef StoryName() As String, ByRef NumAreaObjs() As Integer, ByRef NumLineObjs() As Integer, ByRef Length() As Double, ByRef DepthLeft() As Double, ByRef ThickLeft() As Double, ByRef DepthRight() As Double, ByRef ThickRight() As Double, ByRef MatProp() As String, ByRef X1() As Double, ByRef Y1() As Double, ByRef Z1() As Double, ByRef X2() As Double, ByRef Y2() As Double, ByRef Z2() As Double) As Integer
End Interface
