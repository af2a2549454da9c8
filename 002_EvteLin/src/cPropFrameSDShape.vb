Imports System.Runtime.InteropServices

''' <summary>
''' The section designer shapes of a frame property, reached through cPropFrame.SDShape. Nothing here
''' calls a member of it yet.
''' </summary>
<Guid("8B3D7A7B-8E8F-4AF0-8B35-E10B4CD9E5D4")>
Public Interface cPropFrameSDShape
End Interface
