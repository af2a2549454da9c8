' Defines the numeric codes that callers of the program's COM-visible API use to pick item scope,
' units, section shapes, hinge and deck options, file formats and bridge result quantities. Every
' enum carries a fixed Guid and every member a DispId, which give them a stable identity for COM
' clients. The integer a caller actually passes is the member's enum value, not its DispId. Enums
' whose first member has no initializer start at 0, while the others start at 1 through an
' explicit first value, so each enum's base must be checked before a raw integer is sent or
' compared.
Option Strict Off
Imports System.Runtime.InteropServices

''' <summary>
''' The first member has no initializer, so Objects = 0, Group = 1 and SelectedObjects = 2, each one
''' below its DispId. The brackets escape Group, which Visual Basic reserves as a query keyword, so
''' the member is still named Group for callers.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1700:DoNotNameEnumValuesReserved"), _
System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1712:DoNotPrefixEnumValuesWithTypeName"), _
Guid("5A1D5E0B-24A4-4D88-AF02-5710424BCFFE")> _
Public Enum eItemType
    <DispId(1)> Objects
    <DispId(2)> [Group]
    <DispId(3)> SelectedObjects
End Enum

''' <summary>
''' Zero-based like eItemType: ObjectElm = 0, Element = 1, GroupElm = 2, SelectionElm = 3. The
''' brackets around Element only escape the identifier, and the member keeps that name.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1700:DoNotNameEnumValuesReserved"), _
Guid("C68D7A59-B61F-4754-A137-21BF603550CB")> _
Public Enum eItemTypeElm
    <DispId(1)> ObjectElm
    <DispId(2)> [Element]
    <DispId(3)> GroupElm
    <DispId(4)> SelectionElm
End Enum

''' <summary>
''' X is set to 1, so Y = 2, Z = 3 and AutoAxis = 4. Here each value equals its DispId, and 0 names
''' no axis.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("8E1722A2-4B25-48EB-A82E-7E0B8B71CF39")> _
Public Enum eConstraintAxis
    <DispId(1)> X = 1
    <DispId(2)> Y
    <DispId(3)> Z
    <DispId(4)> AutoAxis
End Enum

''' <summary>
''' With no initializer, LoadCase = 0 and LoadCombo = 1, so 0 is a valid value here. That is unlike
''' the 1-based enums around it.
''' </summary>
<Guid("F440ED71-EC21-44C0-827C-E77C1C5DE4E7")> _
Public Enum eCNameType
    <DispId(1)> LoadCase
    <DispId(2)> LoadCombo
End Enum

''' <summary>
''' TextFile = 1, DBTablesExcel = 2, DBTablesAccess = 3, DBTablesText = 4, DBTablesXML = 5. A zero
''' from a caller matches no named format.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("59608665-5554-4C8B-87E8-ECBDD048CAB6")> _
Public Enum eFileTypeIO
    <DispId(1)> TextFile = 1
    <DispId(2)> DBTablesExcel
    <DispId(3)> DBTablesAccess
    <DispId(4)> DBTablesText
    <DispId(5)> DBTablesXML
End Enum

''' <summary>
''' Values run 1 to 5: NonComposite = 1 through Other = 5. Appending a member after Other keeps the
''' existing codes, but inserting one earlier shifts every later value.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("8C7E09F1-3E8C-4098-ADC0-85A5F82A8AD7")> _
Public Enum eDesignActionType
    <DispId(1)> NonComposite = 1
    <DispId(2)> ShortTermComposite
    <DispId(3)> LongTermComposite
    <DispId(4)> Staged
    <DispId(5)> Other
End Enum

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("173040C2-A37D-4E4F-92CA-76EDEB492212")> _
Public Enum eFramePropType
    <DispId(1)> I = 1
    <DispId(2)> Channel
    <DispId(3)> T
    <DispId(4)> Angle
    <DispId(5)> DblAngle
    <DispId(6)> Box
    <DispId(7)> Pipe
    <DispId(8)> Rectangular
    <DispId(9)> Circle
    <DispId(10)> General
    <DispId(11)> DbChannel
    <DispId(12)> Auto
    <DispId(13)> SD
    <DispId(14)> Variable
    <DispId(15)> Joist
    <DispId(16)> Bridge
    <DispId(17)> Cold_C
    <DispId(18)> Cold_2C
    <DispId(19)> Cold_Z
    <DispId(20)> Cold_L
    <DispId(21)> Cold_2L
    <DispId(22)> Cold_Hat
    <DispId(23)> BuiltupICoverplate
    <DispId(24)> PCCGirderI
    <DispId(25)> PCCGirderU
    <DispId(26)> BuiltupIHybrid
    <DispId(27)> BuiltupUHybrid
    <DispId(28)> Concrete_L
    <DispId(29)> FilledTube
    <DispId(30)> FilledPipe
    <DispId(31)> EncasedRectangle
    <DispId(32)> EncasedCircle
    <DispId(33)> BucklingRestrainedBrace
    <DispId(34)> CoreBrace_BRB
    <DispId(35)> ConcreteTee
    <DispId(36)> ConcreteBox
    <DispId(37)> ConcretePipe
    <DispId(38)> ConcreteCross
    <DispId(39)> SteelPlate
    <DispId(40)> SteelRod
    <DispId(41)> PCCGirderSuperT
    <DispId(42)> Cold_Box
    <DispId(43)> Cold_I
    <DispId(44)> Cold_Pipe
    <DispId(45)> Cold_T
    <DispId(46)> Trapezoidal
    <DispId(47)> PCCGirderBox
End Enum


''' <summary>
''' Column = 1, Beam = 2, Brace = 3, Null = 4, Other = 5. Null is an ordinary member with value 4,
''' not a null reference, so code can store and compare it like any other orientation.
''' </summary>
<Guid("D2E49D13-9AD5-4938-8110-68ED51ADA239")> _
Public Enum eFrameDesignOrientation
    <DispId(1)> Column = 1
    <DispId(2)> Beam
    <DispId(3)> Brace
    <DispId(4)> Null
    <DispId(5)> Other
End Enum

''' <summary>
''' Disconnect = 1, FromShellObject = 2, DefinedDiaphragm = 3, so 0 does not name a diaphragm
''' option.
''' </summary>
<Guid("F7F70097-7658-45AB-B8F4-F3EF860A703B")> _
Public Enum eDiaphragmOption
    <DispId(1)> Disconnect = 1
    <DispId(2)> FromShellObject
    <DispId(3)> DefinedDiaphragm
End Enum

''' <summary>
''' No initializer, so NotApplicable = 0, lb = 1, kip = 2, N = 3, kN = 4, kgf = 5 and tonf = 6. Each
''' value is one below its DispId.
''' </summary>
<Guid("D35DAEC5-09F8-426D-963C-3A93FDDB7A9B")> _
Public Enum eForce
    <DispId(1)> NotApplicable
    <DispId(2)> lb
    <DispId(3)> kip
    <DispId(4)> N
    <DispId(5)> kN
    <DispId(6)> kgf
    <DispId(7)> tonf
End Enum

''' <summary>
''' NotApplicable takes 0 by default and inch is set explicitly to 1, so ft = 2, micron = 3, mm = 4,
''' cm = 5 and m = 6. This matches eForce, where 0 is also NotApplicable and the first real unit is
''' 1.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("08C4B0F4-C11C-43BD-8CE4-6BC4CDD8BEB4")> _
Public Enum eLength
    <DispId(1)> NotApplicable
    <DispId(2)> inch = 1
    <DispId(3)> ft
    <DispId(4)> micron
    <DispId(5)> mm
    <DispId(6)> cm
    <DispId(7)> m
End Enum

''' <summary>
''' Filled = 1, Unfilled = 2, SolidSlab = 3. Values match the DispIds.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("A5EC14EB-1F5D-44FA-8A84-9818FBDDD723")>
Public Enum eDeckType
    <DispId(1)> Filled = 1
    <DispId(2)> Unfilled
    <DispId(3)> SolidSlab
End Enum

''' <summary>
''' NonlinearBeamColumn = 1 through UserDefined = 5, each equal to its DispId.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("7a4cf089-c1d4-4bf5-b4ee-2091c03446eb")>
Public Enum eHingeDistributionType
    <DispId(1)> NonlinearBeamColumn = 1
    <DispId(2)> DistributedPlasticity
    <DispId(3)> EqualSpacing
    <DispId(4)> ContinuousSupport
    <DispId(5)> UserDefined
End Enum

''' <summary>
''' None is set to 1, so choosing no overwrite sends 1, not 0. Absolute = 2 and Relative = 3.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("e08640cd-0227-4709-b62f-4ee3103342b0")>
Public Enum eHingeLengthOverwriteType
    <DispId(1)> None = 1
    <DispId(2)> Absolute
    <DispId(3)> Relative
End Enum

<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("bcf5a269-f267-4eb2-9b9a-dda25485cf15")>
Public Enum eHingeLocationType
    <DispId(1)> RelativeDistance = 1
    <DispId(2)> OffsetFromIEnd
    <DispId(3)> OffsetFromJEnd
End Enum

''' <summary>
''' Zero-based: Web_Top = 0, Web_Bottom = 1, Web = 2, and so on in steps of one. For example
''' Left_Web = 5 and Slab_Center = 9, each one below its DispId.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("F4C349AD-438B-4F05-AFBE-5E870BCE8086")> _
Public Enum eBridgeResponseDisplLoc
    <DispId(1)> Web_Top
    <DispId(2)> Web_Bottom
    <DispId(3)> Web
    <DispId(4)> Left_Web_Top
    <DispId(5)> Left_Web_Bottom
    <DispId(6)> Left_Web
    <DispId(7)> Right_Web_Top
    <DispId(8)> Right_Web_Bottom
    <DispId(9)> Right_Web
    <DispId(10)> Slab_Center
End Enum

''' <summary>
''' Zero-based: Vertical_Displacement = 0 through Avg_Longitudinal_Rotation = 4. This differs from
''' eBridgeResponsePart and eBridgeResponseForce, which start at 1.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue"), _
Guid("93048819-4144-4D0F-B8B2-F83E706F4BB6")> _
Public Enum eBridgeResponseDisplDOF
    <DispId(1)> Vertical_Displacement
    <DispId(2)> Transverse_Displacement
    <DispId(3)> Longitudinal_Displacement
    <DispId(4)> Longitudinal_Rotation
    <DispId(5)> Avg_Longitudinal_Rotation
End Enum

''' <summary>
''' Entire_Bridge_Section is set to 1, so Girder = 2, Web = 4, All_Girders = 6 and
''' Entire_Section_Plus_All_Girders = 10. Each value equals its DispId.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("DEB98909-FC61-4B40-9DB9-24C91387E169")>
Public Enum eBridgeResponsePart
    <DispId(1)> Entire_Bridge_Section = 1
    <DispId(2)> Girder
    <DispId(3)> Beam
    <DispId(4)> Web
    <DispId(5)> Slab
    <DispId(6)> All_Girders
    <DispId(7)> All_Beams
    <DispId(8)> All_Webs
    <DispId(9)> All_Slabs
    <DispId(10)> Entire_Section_Plus_All_Girders
End Enum

''' <summary>
''' Axial_Force_P = 1, Shear_Vertical_V2 = 2, Shear_Horizontal_V3 = 3, Torsion_T = 4,
''' Moment_About_Vertical_Axis_M2 = 5, Moment_About_Horizontal_Axis_M3 = 6.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("99DA9E71-52B1-43E0-87A2-9E40AC785BD5")>
Public Enum eBridgeResponseForce
    <DispId(1)> Axial_Force_P = 1
    <DispId(2)> Shear_Vertical_V2
    <DispId(3)> Shear_Horizontal_V3
    <DispId(4)> Torsion_T
    <DispId(5)> Moment_About_Vertical_Axis_M2
    <DispId(6)> Moment_About_Horizontal_Axis_M3
End Enum

''' <summary>
''' No initializer, so values are one below the DispIds: S11_Longitudinal_Top_Left = 0,
''' S11_Longitudinal_Bot_Left = 13, S11_Longitudinal_Top_Bot_Left = 19 and S11_Lateral_Bending_Bot =
''' 25. Passing a DispId number instead of the value would select the next stress point.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("15072375-4E6B-4D80-BEFB-0B79DC87C769")>
Public Enum eBridgeResponseStress
    <DispId(1)> S11_Longitudinal_Top_Left
    <DispId(2)> S11_Longitudinal_Top_Center
    <DispId(3)> S11_Longitudinal_Top_Right
    <DispId(4)> S11_Longitudinal_Top_Beam_Center
    <DispId(5)> S11_Longitudinal_Top_Envelope
    <DispId(6)> S11_Longitudinal_Top_ULeft_Left
    <DispId(7)> S11_Longitudinal_Top_ULeft_Center
    <DispId(8)> S11_Longitudinal_Top_ULeft_Right
    <DispId(9)> S11_Longitudinal_Top_ULeft_Envelope
    <DispId(10)> S11_Longitudinal_Top_URight_Left
    <DispId(11)> S11_Longitudinal_Top_URight_Center
    <DispId(12)> S11_Longitudinal_Top_URight_Right
    <DispId(13)> S11_Longitudinal_Top_URight_Envelope
    <DispId(14)> S11_Longitudinal_Bot_Left
    <DispId(15)> S11_Longitudinal_Bot_Center
    <DispId(16)> S11_Longitudinal_Bot_Right
    <DispId(17)> S11_Longitudinal_Bot_Beam_Left
    <DispId(18)> S11_Longitudinal_Bot_Beam_Right
    <DispId(19)> S11_Longitudinal_Bot_Envelope
    <DispId(20)> S11_Longitudinal_Top_Bot_Left
    <DispId(21)> S11_Longitudinal_Top_Bot_Center
    <DispId(22)> S11_Longitudinal_Top_Bot_Right
    <DispId(23)> S11_Lateral_Bending_Top
    <DispId(24)> S11_Lateral_Bending_Top_ULeft
    <DispId(25)> S11_Lateral_Bending_Top_URight
    <DispId(26)> S11_Lateral_Bending_Bot
End Enum

''' <summary>
''' Starts at 0 with S11_Longitudinal_Top_Left, and each member up to S11_Longitudinal_Beam_Bot_Left
''' is one below its DispId. For example S11_Longitudinal_Bot_Left = 13 and
''' S11_Longitudinal_Beam_Bot_Left = 29.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("C22EBD5F-96CE-4F0A-AE1E-6FFF9E1E0780")>
Public Enum eBridgeResponseDesignRating
    <DispId(1)> S11_Longitudinal_Top_Left
    <DispId(2)> S11_Longitudinal_Top_Center
    <DispId(3)> S11_Longitudinal_Top_Right
    <DispId(4)> S11_Longitudinal_Top_Envelope
    <DispId(5)> S11_Longitudinal_Slab_Top_Left
    <DispId(6)> S11_Longitudinal_Slab_Top_Center
    <DispId(7)> S11_Longitudinal_Slab_Top_Beam_Center
    <DispId(8)> S11_Longitudinal_Slab_Top_Right
    <DispId(9)> S11_Longitudinal_Slab_Top_Envelope
    <DispId(10)> S11_Longitudinal_Beam_Top_Left
    <DispId(11)> S11_Longitudinal_Beam_Top_Center
    <DispId(12)> S11_Longitudinal_Beam_Top_Right
    <DispId(13)> S11_Longitudinal_Beam_Top_Envelope
    <DispId(14)> S11_Longitudinal_Bot_Left
    <DispId(15)> S11_Longitudinal_Bot_Left_Corner
    <DispId(16)> S11_Longitudinal_Bot_Center
    <DispId(17)> S11_Longitudinal_Bot_Right
    <DispId(18)> S11_Longitudinal_Bot_Right_Corner
    <DispId(19)> S11_Longitudinal_Bot_Envelope
    <DispId(20)> S11_Longitudinal_Girder_Bot_Left
    <DispId(21)> S11_Longitudinal_Girder_Bot_Right
    <DispId(22)> S11_Longitudinal_Girder_Bot_Envelope
    <DispId(23)> S11_Longitudinal_Slab_Bot_Left
    <DispId(24)> S11_Longitudinal_Slab_Bot_Beam_Left
    <DispId(25)> S11_Longitudinal_Slab_Bot_Beam_Center
    <DispId(26)> S11_Longitudinal_Slab_Bot_Beam_Right
    <DispId(27)> S11_Longitudinal_Slab_Bot_Center
    <DispId(28)> S11_Longitudinal_Slab_Bot_Right
    <DispId(29)> S11_Longitudinal_Slab_Bot_Envelope
    <DispId(30)> S11_Longitudinal_Beam_Bot_Left
    <DispId(31)> S11_Longitudinal_Beam_Bot_Center = 39
    <DispId(32)> S11_Longitudinal_Beam_Bot_Right = 31
    <DispId(33)> S11_Longitudinal_Beam_Bot_Envelope
    <DispId(34)> Design_Shear_Demand_Concrete_Shear_Capacity_Ratio
    <DispId(35)> Design_Shear_Controlling_Shear_DC_Ratio
    <DispId(36)> Design_Shear_Controlling_Torsion_DC_Ratio
    <DispId(37)> Design_Shear_Required_Extra_Shear_Rebar_Area_PerL
    <DispId(38)> Design_Shear_Required_Extra_Longit_Rebar_Area
    <DispId(39)> Design_Shear_Required_Extra_Longit_Rebar_Area_For_Torsion
    <DispId(40)> Design_Shear_Required_Extra_Longit_Rebar_Area_Bot_Slab
    <DispId(41)> Design_Shear_Required_Extra_Longit_Rebar_Area_Top_Slab
    <DispId(42)> Design_Shear_Required_Extra_Longit_Rebar_Area_Slab
    <DispId(43)> Design_Shear_Required_Extra_Longit_Rebar_Area_Beam
    <DispId(44)> Design_Shear_Controlling_DC_Ratio
    <DispId(45)> Design_Shear_Rebar_Area_PerL
    <DispId(46)> Design_Shear_Longit_Rebar_Area
    <DispId(47)> Design_Shear_Longit_Rebar_Area_Bot_Slab
    <DispId(48)> Design_Shear_Longit_Rebar_Area_Top_Slab
    <DispId(49)> Design_Shear_Longit_Rebar_Area_Bot_Flange
    <DispId(50)> Design_Shear_Longit_Rebar_Area_Slab
    <DispId(51)> Design_Shear_Longit_Rebar_Area_Beam
    <DispId(52)> Design_Shear_Longit_Torsional_Rebar_Area_PerL
    <DispId(53)> Design_Shear_Torsion_Rebar_Area_PerL
    <DispId(54)> Design_Shear_Torsion_Plus_Shear_Rebar_Area_PerL
    <DispId(55)> Design_Crack_Top_Crack_Width
    <DispId(56)> Design_Crack_Bot_Crack_Width
    <DispId(57)> Design_Crack_Top_Bot_Crack_Widths
    <DispId(58)> Design_Principal_Stress_Envelope
    <DispId(59)> Design_Principal_Stress_Web_Top
    <DispId(60)> Design_Principal_Stress_Web_Bot
    <DispId(61)> Design_Principal_Stress_Beam_Web_Top
    <DispId(62)> Design_Principal_Stress_Beam_Web_Bot
    <DispId(63)> Design_Principal_Stress_Neutral_Axis
    <DispId(64)> Design_Tendon_Stress_Controlling_DC_Ratio
    <DispId(65)> Design_Flexure_Moment_About_Horizontal_Axis_M3
    <DispId(66)> Design_Strength_DC_Ratio_Positive_Moment
    <DispId(67)> Design_Strength_DC_Ratio_Negative_Moment
    <DispId(68)> Design_Strength_DC_Ratio_Shear
    <DispId(69)> Design_Strength_DC_Ratio_Net_Section_Fracture_Pos
    <DispId(70)> Design_Strength_DC_Ratio_Net_Section_Fracture_Neg
    <DispId(71)> Design_Strength_DC_Ratio_FlexureShearInteract_Pos
    <DispId(72)> Design_Strength_DC_Ratio_FlexureShearInteract_Neg
    <DispId(73)> Design_Strength_Total_Nominal_Shear_Force_6_10_10_4_2
    <DispId(74)> Design_Fatigue_Top_Flange_Tensile_Stress_Range_Without_FLB
    <DispId(75)> Design_Fatigue_Bot_Flange_Tensile_Stress_Range_Without_FLB
    <DispId(76)> Design_Fatigue_Bot_Flange_Lateral_Bending_Stress_Range
    <DispId(77)> Design_Fatigue_DC_Ratio_Web_Shear
    <DispId(78)> Rating_Shear
    <DispId(79)> Rating_Shear_Factored_Shear_Resistance
    <DispId(80)> Rating_Shear_Factored_Shear_Resistance_UVr
    <DispId(81)> Rating_Shear_Live_load_Capacity_Factor_F
    <DispId(82)> Rating_Flexure
    <DispId(83)> Rating_Flexure_Factored_Moment_Resistance
    <DispId(84)> Rating_Flexure_Factored_Moment_Resistance_UMr
    <DispId(85)> Rating_Flexure_Live_load_Capacity_Factor_F
    <DispId(86)> Rating_Strength_Shear_Rating
    <DispId(87)> Rating_Strength_Flexure_Rating
    <DispId(88)> Rating_Strength_Live_load_Capacity_Factor_F_Moment_M3
    <DispId(89)> Rating_Strength_Live_load_Capacity_Factor_F_Shear_V2
    <DispId(90)> Rating_Service_Flexure_Rating
    <DispId(91)> Rating_MinRebar_Min_Of_Abs_1_2Mcr_And_Abs_1_33Mu_For_Pos
    <DispId(92)> Rating_MinRebar_Min_Of_Abs_1_2Mcr_And_Abs_1_33Mu_For_Neg
    <DispId(93)> Rating_MinRebar_Flexure_Rating
    <DispId(94)> Rating_Service
End Enum

''' <summary>
''' Zero-based: Precast = 0 and CastInPlace = 1.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("341056B0-9351-43BC-83FF-7842A11511AC")>
Public Enum eBridgeSegmentConstructionMethod
    <DispId(1)> Precast
    <DispId(2)> CastInPlace
End Enum

''' <summary>
''' Zero-based: General = 0, Cantilever = 1, BottomSpan = 2, TopSpan = 3, Continuity = 4.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("F33EF208-1098-46E7-A6C0-43FBF0C30F17")>
Public Enum eBridgeTendonCategory
    <DispId(1)> General
    <DispId(2)> Cantilever
    <DispId(3)> BottomSpan
    <DispId(4)> TopSpan
    <DispId(5)> Continuity
End Enum

''' <summary>
''' Zero-based: Rigid = 0, PierTable = 1, Segment = 2, Closure = 3. Each is one below its DispId.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1008:EnumsShouldHaveZeroValue")>
<Guid("FAC8BDAD-C871-444B-B26D-96E083773571")>
Public Enum eBridgeSegmentType
    <DispId(1)> Rigid
    <DispId(2)> PierTable
    <DispId(3)> Segment
    <DispId(4)> Closure
End Enum

''' <summary>
''' Unit sets are named force_length_temperature, so a caller can read each part from the name.
''' </summary>
<Guid("3F594CBE-5A03-4976-BC50-81CD7D23C55B")> _
Public Enum eUnits
    ''' <summary>
    ''' lb_in_F is set to 1 and the rest count up, so kip_ft_F = 4, kN_m_C = 6 and N_cm_C = 10. For
    ''' example kN_m_C sends 6 and reads as kN force, metre length and Celsius temperature.
    ''' </summary>
    <DispId(1)> lb_in_F = 1
    <DispId(2)> lb_ft_F
    <DispId(3)> kip_in_F
    <DispId(4)> kip_ft_F
    <DispId(5)> kN_mm_C
    <DispId(6)> kN_m_C
    <DispId(7)> N_mm_C
    <DispId(8)> N_m_C
    <DispId(9)> kN_cm_C
    <DispId(10)> N_cm_C
End Enum

''' <summary>
''' Templates for cFile.New2DFrame.
''' </summary>
<Guid("7E6D2FE3-8685-49D0-A5D6-98D8F3C36FA2")> _
Public Enum e2DFrameType
    ''' <summary>
    ''' Zero-based, unlike eUnits: PortalFrame = 0, ConcentricBraced = 1, EccentricBraced = 2.
    ''' </summary>
    <DispId(1)> PortalFrame
    <DispId(2)> ConcentricBraced
    <DispId(3)> EccentricBraced
End Enum

''' <summary>
''' Templates for cFile.New3DFrame.
''' </summary>
<Guid("E2911E36-D664-48CA-BD86-037FEE0D70AC")> _
Public Enum e3DFrameType
    ''' <summary>
    ''' Zero-based: OpenFrame = 0, PerimeterFrame = 1, BeamSlab = 2, FlatPlate = 3.
    ''' </summary>
    <DispId(1)> OpenFrame
    <DispId(2)> PerimeterFrame
    <DispId(3)> BeamSlab
    <DispId(4)> FlatPlate
End Enum

''' <summary>
''' Shell types of an area section; ShellThin is 1.
''' </summary>
<Guid("EB15D055-284E-42E4-9FAC-0AAE894130B5")> _
Public Enum eShellType
    <DispId(1)> ShellThin = 1
    ''' <summary>
    ''' Counting on from ShellThin gives ShellThick = 2, Membrane = 3 and Layered = 4. 0 names no
    ''' shell type.
    ''' </summary>
    <DispId(2)> ShellThick
    <DispId(3)> Membrane
    <DispId(4)> Layered
End Enum

''' <summary>
''' Material types; NoDesign is 1.
''' </summary>
<Guid("506D87D8-F4F6-4E6B-B114-04161540D0F2")> _
Public Enum eMatType
    <DispId(1)> NoDesign = 1
    ''' <summary>
    ''' Counting on from NoDesign gives Steel = 2, Concrete = 3, Rebar = 4 and Tendon = 5, each
    ''' equal to its DispId.
    ''' </summary>
    <DispId(2)> Steel
    <DispId(3)> Concrete
    <DispId(4)> Rebar
    <DispId(5)> Tendon
End Enum
