' Defines the solid property formulation choices exposed to COM.
Option Explicit On
Option Strict On

'''<summary> These are Solid Property Formulation Type </summary>
<Runtime.InteropServices.Guid("dd6da438-4af3-47d7-8ff5-6be7bf059da4")>
Public Enum eSolidPropFormulationType
    ''' <summary>
    ''' No values are set explicitly, so the members take 0 to 3 in declaration order, and DispId
    ''' does not change these values.
    ''' </summary>
    <Runtime.InteropServices.DispId(1)>
    LegacyStandard
    <Runtime.InteropServices.DispId(2)>
    LegacyQuadratic
    <Runtime.InteropServices.DispId(3)>
    Standard
    <Runtime.InteropServices.DispId(4)>
    Quadratic
End Enum
