' Declares a COM-visible interface for reading and writing frame section properties by name; it
' holds no implementation of its own. The Imports line supplies the Guid and DispId attributes.
' Most shape families come as a Get/Set pair. The Get member fills ByRef parameters, and the Set
' member takes the same values ByVal in the same order, except for a leading FileName that only
' the Get reports. Numbered variants (_1, _2) keep a base member's parameters and insert extra
' ones, and both stay callable. Early-bound clients bind through vtable slots in declaration
' order, while late-bound clients use DispIds 1 to 135, which are not in declaration order.
Imports System.Runtime.InteropServices

''' <summary>
''' The Guid is the interface identifier COM clients ask for. Adding, removing or reordering members
''' while keeping it makes early-bound clients call the wrong vtable slots, so new members belong at
''' the end.
''' </summary>
<Guid("3DC450D1-17FF-45AC-8740-E67F66312E0D")>
Public Interface cPropFrame

    ''' <summary>
    ''' Both the current Name and NewName are ByVal and nothing is written back, so the Integer
    ''' return is the caller's only result.
    ''' </summary>
    <DispId(1)>
    Function ChangeName(ByVal Name As String, ByVal NewName As String) As Integer

    ''' <summary>
    ''' PropType defaults to 0, which no eFramePropType member has. Optional defaults are
    ''' compiled into each caller, so changing this default affects only callers built afterwards.
    ''' </summary>
    <DispId(2)>
    Function Count(Optional ByVal PropType As eFramePropType = CType(0, eFramePropType)) As Integer

    ''' <summary>
    ''' Takes only the Name ByVal. As with ChangeName, the Integer return is the only channel back
    ''' to the caller.
    ''' </summary>
    <DispId(3)>
    Function Delete(ByVal Name As String) As Integer

    ''' <summary>
    ''' Every parameter after Name is ByRef, so pass variables. A literal or expression passed ByRef
    ''' becomes a temporary copy, and any value written to it is lost. T3, T2, Tf, Tw come in the
    ''' same order SetAngle takes them.
    ''' </summary>
    <DispId(4)>
    Function GetAngle(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' The count and the SectName() array come back as separate ByRef values, so the caller may end
    ''' up holding a different array from the one it passed in. GetAutoSelectAluminum and
    ''' GetAutoSelectColdFormed have this exact parameter list.
    ''' </summary>
    <DispId(5)>
    Function GetAutoSelectSteel(ByVal Name As String, ByRef NumberItems As Integer, ByRef SectName() As String, ByRef AutoStartSection As String, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Has GetAngle's parameter list member for member, so a call written for one compiles against
    ''' the other. Only the name and DispId (6 versus 4) tell them apart. GetChannel_1 adds
    ''' MirrorAbout2, and GetChannel_2 also adds FilletRadius.
    ''' </summary>
    <DispId(6)>
    Function GetChannel(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports a single dimension, T3, where the rectangular shapes report T3 and T2. The rest
    ''' follows the FileName, MatProp, Color, Notes, GUID pattern.
    ''' </summary>
    <DispId(7)>
    Function GetCircle(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports SectName instead of FileName, then three Fy doubles. Next come two groups of two
    ''' doubles, each followed by its own material string, top group first, in the same order
    ''' SetCoverPlatedI takes them.
    ''' </summary>
    <DispId(8)>
    Function GetCoverPlatedI(ByVal Name As String, ByRef SectName As String, ByRef FyTopFlange As Double, ByRef FyWeb As Double, ByRef FyBotFlange As Double, ByRef Tc As Double, ByRef Bc As Double, ByRef MatPropTop As String, ByRef Tcb As Double, ByRef Bcb As Double, ByRef MatPropBot As String, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' GetAngle's list with Dis inserted after Tw. GetDblAngle_1 adds MirrorAbout3 after Dis, and
    ''' GetDblAngle_2 puts FilletRadius between Dis and MirrorAbout3.
    ''' </summary>
    <DispId(9)>
    Function GetDblAngle(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Dis As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Matches GetDblAngle parameter for parameter. GetDblChannel_1 adds FilletRadius after Dis
    ''' but, unlike the double-angle variants, no mirror flag.
    ''' </summary>
    <DispId(10)>
    Function GetDblChannel(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Dis As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Section constants come back in the order Area, As2, As3, Torsion, I22, I33, S22, S33, Z22,
    ''' Z33, R22, R33, the same order GetSectProps uses. GetGeneral_1 adds I23 after I33 and EccV2,
    ''' EccV3 after R33, so positional callers switching to it must shift every later argument.
    ''' </summary>
    <DispId(11)>
    Function GetGeneral(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Area As Double, ByRef As2 As Double, ByRef As3 As Double, ByRef Torsion As Double, ByRef I22 As Double, ByRef I33 As Double, ByRef S22 As Double, ByRef S33 As Double, ByRef Z22 As Double, ByRef Z33 As Double, ByRef R22 As Double, ByRef R33 As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Dimensions come in the order T3, T2, Tf, Tw, T2b, Tfb. GetISection_1 appends FilletRadius
    ''' after Tfb, and GetHybridISection keeps this dimension order.
    ''' </summary>
    <DispId(12)>
    Function GetISection(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef T2b As Double, ByRef Tfb As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Values come through one ByRef Double array with no count parameter, so the length is
    ''' whatever array the implementation supplies. SetModifiers takes the same array ByRef.
    ''' </summary>
    <DispId(13)>
    Function GetModifiers(ByVal Name As String, ByRef Value() As Double) As Integer

    ''' <summary>
    ''' Writes four values back for one Name: NameInFile, FileName, MatProp, and a PropType of the
    ''' eFramePropType enum that Count and GetNameList filter on.
    ''' </summary>
    <DispId(14)>
    Function GetNameInPropFile(ByVal Name As String, ByRef NameInFile As String, ByRef FileName As String, ByRef MatProp As String, ByRef PropType As eFramePropType) As Integer

    ''' <summary>
    ''' The optional PropType trails the ByRef outputs because VB requires optional parameters last.
    ''' It carries the same zero default as Count.
    ''' </summary>
    <DispId(15)>
    Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String, Optional ByVal PropType As eFramePropType = CType(0, eFramePropType)) As Integer

    ''' <summary>
    ''' Returns six arrays alongside one NumberItems count: StartSec, EndSec, MyLength, MyType, EI33
    ''' and EI22. EI33 and EI22 are Integer arrays, not Double. SetNonPrismatic takes the same six
    ''' arrays ByRef in the same order.
    ''' </summary>
    <DispId(16)>
    Function GetNonPrismatic(ByVal Name As String, ByRef NumberItems As Integer, ByRef StartSec() As String, ByRef EndSec() As String, ByRef MyLength() As Double, ByRef MyType() As Integer, ByRef EI33() As Integer, ByRef EI22() As Integer, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Spells its second dimension TW. VB identifiers are case-insensitive, so TW and Tw are the
    ''' same name to VB callers.
    ''' </summary>
    <DispId(17)>
    Function GetPipe(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef TW As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' FileName is a ByVal input here, whereas the shape getters return FileName ByRef. Two arrays,
    ''' MyName() and MyPropType(), come back with one NumberNames count, and the trailing PropType
    ''' defaults to 0 as in Count.
    ''' </summary>
    <DispId(18)>
    Function GetPropFileNameList(ByVal FileName As String, ByRef NumberNames As Integer, ByRef MyName() As String, ByRef MyPropType() As eFramePropType, Optional ByVal PropType As eFramePropType = CType(0, eFramePropType)) As Integer

    ''' <summary>
    ''' Two material strings, two cover values and four area values come back ByRef. There is no
    ''' FileName, Color, Notes or GUID, and SetRebarBeam takes the same eight values in the same
    ''' order.
    ''' </summary>
    <DispId(19)>
    Function GetRebarBeam(ByVal Name As String, ByRef MatPropLong As String, ByRef MatPropConfine As String, ByRef CoverTop As Double, ByRef CoverBot As Double, ByRef TopLeftArea As Double, ByRef TopRightArea As Double, ByRef BotLeftArea As Double, ByRef BotRightArea As Double) As Integer

    ''' <summary>
    ''' Fourteen outputs follow Name: Integer counts, bar sizes as strings, and a trailing
    ''' ToBeDesigned Boolean. GetRebarColumn_1 keeps all fourteen and appends LongitCornerRebarSize,
    ''' LongitRebarArea and LongitCornerRebarArea.
    ''' </summary>
    <DispId(20)>
    Function GetRebarColumn(ByVal Name As String, ByRef MatPropLong As String, ByRef MatPropConfine As String, ByRef Pattern As Integer, ByRef ConfineType As Integer, ByRef Cover As Double, ByRef NumberCBars As Integer, ByRef NumberR3Bars As Integer, ByRef NumberR2Bars As Integer, ByRef RebarSize As String, ByRef TieSize As String, ByRef TieSpacingLongit As Double, ByRef Number2DirTieBars As Integer, ByRef Number3DirTieBars As Integer, ByRef ToBeDesigned As Boolean) As Integer

    ''' <summary>
    ''' The two-dimension case, T3 then T2. GetPlate has this exact parameter list, so only the
    ''' member name or DispId (21 versus 77) separates them.
    ''' </summary>
    <DispId(21)>
    Function GetRectangle(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Returns more than SetSDSection accepts. NumberItems, ShapeName() and MyType() come back
    ''' here, while SetSDSection takes only MatProp, DesignType and the trailing optionals.
    ''' DesignType is an Integer in both.
    ''' </summary>
    <DispId(22)>
    Function GetSDSection(ByVal Name As String, ByRef MatProp As String, ByRef NumberItems As Integer, ByRef ShapeName() As String, ByRef MyType() As Integer, ByRef DesignType As Integer, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Returns only the twelve section constants, in GetGeneral's order from Area to R33, without
    ''' FileName, MatProp, dimensions or display values. GetSectProps_1 inserts I23 and appends
    ''' EccV2, EccV3 exactly as GetGeneral_1 does.
    ''' </summary>
    <DispId(23)>
    Function GetSectProps(ByVal Name As String, ByRef Area As Double, ByRef As2 As Double, ByRef As3 As Double, ByRef Torsion As Double, ByRef I22 As Double, ByRef I33 As Double, ByRef S22 As Double, ByRef S33 As Double, ByRef Z22 As Double, ByRef Z33 As Double, ByRef R22 As Double, ByRef R33 As Double) As Integer

    ''' <summary>
    ''' Shares GetAngle's parameter list. GetTee_1 adds FilletRadius then MirrorAbout3, and
    ''' GetSteelTee puts r then MirrorAbout3 in the same slots.
    ''' </summary>
    <DispId(24)>
    Function GetTee(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports the T3, T2, Tf, Tw family. GetTube_1 appends Radius after Tw and has no mirror flag.
    ''' </summary>
    <DispId(25)>
    Function GetTube(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Writes one eFramePropType value back for the Name. It is the same enum that Count,
    ''' GetNameList and GetPropFileNameList accept as a filter.
    ''' </summary>
    <DispId(26)>
    Function GetTypeOAPI(ByVal Name As String, ByRef PropType As eFramePropType) As Integer

    ''' <summary>
    ''' Writes an Integer code to MyType rather than an enum value, so this interface gives its
    ''' values no named members.
    ''' </summary>
    <DispId(27)>
    Function GetTypeRebar(ByVal Name As String, ByRef MyType As Integer) As Integer

    ''' <summary>
    ''' Name, MatProp, FileName and PropName are all ByVal and required. For example,
    ''' ImportProp("A", "M", "F", "P") is compiled as ImportProp("A", "M", "F", "P", -1, "", ""),
    ''' the same three defaults the setters with these optionals use.
    ''' </summary>
    <DispId(28)>
    Function ImportProp(ByVal Name As String, ByVal MatProp As String, ByVal FileName As String, ByVal PropName As String, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Read-only: callers can reach the cPropFrameSDShape object but cannot replace it through this
    ''' interface.
    ''' </summary>
    <DispId(29)>
    ReadOnly Property SDShape() As cPropFrameSDShape

    ''' <summary>
    ''' Takes T3, T2, Tf, Tw in the order GetAngle reports them. SetAngle("L1", "M", 0.15, 0.1,
    ''' 0.01, 0.01) is compiled as SetAngle("L1", "M", 0.15, 0.1, 0.01, 0.01, -1, "", "").
    ''' </summary>
    <DispId(30)>
    Function SetAngle(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' NumberItems is ByVal but SectName() is ByRef, so the implementation can write into or
    ''' replace the caller's array. AutoStartSection's default, the literal "Median", is compiled
    ''' into callers that omit it. This member has no Color parameter.
    ''' </summary>
    <DispId(31)>
    Function SetAutoSelectSteel(ByVal Name As String, ByVal NumberItems As Integer, ByRef SectName() As String, Optional ByVal AutoStartSection As String = "Median", Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Has SetAngle's exact parameter list, so a call written for one compiles unchanged against
    ''' the other. Check the member name when editing call sites.
    ''' </summary>
    <DispId(32)>
    Function SetChannel(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes only T3 as a dimension. With the optionals omitted, SetCircle("C1", "M", 0.6) becomes
    ''' SetCircle("C1", "M", 0.6, -1, "", "").
    ''' </summary>
    <DispId(33)>
    Function SetCircle(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' MatPropTop and MatPropBot each follow their own pair of doubles instead of sitting at the
    ''' front as MatProp does in other setters. A positional call must interleave strings and
    ''' doubles in exactly this order.
    ''' </summary>
    <DispId(34)>
    Function SetCoverPlatedI(ByVal Name As String, ByVal SectName As String, ByVal FyTopFlange As Double, ByVal FyWeb As Double, ByVal FyBotFlange As Double, ByVal Tc As Double, ByVal Bc As Double, ByVal MatPropTop As String, ByVal Tcb As Double, ByVal Bcb As Double, ByVal MatPropBot As String, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Inserts Dis between Tw and the optionals. SetDblAngle_1 adds MirrorAbout3 after Dis, and
    ''' SetDblAngle_2 adds FilletRadius before MirrorAbout3, so positional calls moving between them
    ''' shift.
    ''' </summary>
    <DispId(35)>
    Function SetDblAngle(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal Dis As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Mirrors SetDblAngle parameter for parameter. SetDblChannel_1 adds only FilletRadius.
    ''' </summary>
    <DispId(36)>
    Function SetDblChannel(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal Dis As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes fourteen doubles after MatProp: T3, T2, then the twelve constants from Area to R33.
    ''' SetGeneral_1 inserts I23 after I33 and EccV2, EccV3 after R33, for seventeen.
    ''' </summary>
    <DispId(37)>
    Function SetGeneral(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Area As Double, ByVal As2 As Double, ByVal As3 As Double, ByVal Torsion As Double, ByVal I22 As Double, ByVal I33 As Double, ByVal S22 As Double, ByVal S33 As Double, ByVal Z22 As Double, ByVal Z33 As Double, ByVal R22 As Double, ByVal R33 As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Dimensions come in the order T3, T2, Tf, Tw, T2b, Tfb. SetISection_1 appends FilletRadius
    ''' after Tfb.
    ''' </summary>
    <DispId(38)>
    Function SetISection(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal T2b As Double, ByVal Tfb As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Value() is ByRef with no length parameter, so the array itself carries how many values are
    ''' sent, and the implementation can write back into it.
    ''' </summary>
    <DispId(39)>
    Function SetModifiers(ByVal Name As String, ByRef Value() As Double) As Integer

    ''' <summary>
    ''' NumberItems is ByVal while the six arrays are ByRef, and the count is not derived from them.
    ''' Describing three segments means NumberItems 3 and three entries in each array.
    ''' </summary>
    <DispId(40)>
    Function SetNonPrismatic(ByVal Name As String, ByVal NumberItems As Integer, ByRef StartSec() As String, ByRef EndSec() As String, ByRef MyLength() As Double, ByRef MyType() As Integer, ByRef EI33() As Integer, ByRef EI22() As Integer, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Like GetPipe, spells its second dimension TW. It takes T3 and TW and the usual three
    ''' optionals.
    ''' </summary>
    <DispId(41)>
    Function SetPipe(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal TW As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Has no optional parameters: all eight values after Name are required, in the order
    ''' GetRebarBeam returns them.
    ''' </summary>
    <DispId(42)>
    Function SetRebarBeam(ByVal Name As String, ByVal MatPropLong As String, ByVal MatPropConfine As String, ByVal CoverTop As Double, ByVal CoverBot As Double, ByVal TopLeftArea As Double, ByVal TopRightArea As Double, ByVal BotLeftArea As Double, ByVal BotRightArea As Double) As Integer

    ''' <summary>
    ''' Requires all fourteen values, ending with the ToBeDesigned Boolean. This interface has no
    ''' setter for the three extra outputs of GetRebarColumn_1.
    ''' </summary>
    <DispId(43)>
    Function SetRebarColumn(ByVal Name As String, ByVal MatPropLong As String, ByVal MatPropConfine As String, ByVal Pattern As Integer, ByVal ConfineType As Integer, ByVal Cover As Double, ByVal NumberCBars As Integer, ByVal NumberR3Bars As Integer, ByVal NumberR2Bars As Integer, ByVal RebarSize As String, ByVal TieSize As String, ByVal TieSpacingLongit As Double, ByVal Number2DirTieBars As Integer, ByVal Number3DirTieBars As Integer, ByVal ToBeDesigned As Boolean) As Integer

    ''' <summary>
    ''' SetRectangle("R1", "M", 0.5, 0.3) passes T3 = 0.5, T2 = 0.3 and then Color -1, Notes "",
    ''' GUID "". SetPlate takes the same list.
    ''' </summary>
    <DispId(44)>
    Function SetRectangle(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' DesignType defaults to 0 and comes before Color, so setting Color positionally also means
    ''' passing DesignType, as in SetSDSection("S1", "M", 0, 255).
    ''' </summary>
    <DispId(45)>
    Function SetSDSection(ByVal Name As String, ByVal MatProp As String, Optional ByVal DesignType As Integer = 0, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Shares SetAngle's parameter list. SetTee_1 adds FilletRadius and MirrorAbout3, and
    ''' SetSteelTee puts r and MirrorAbout3 in those slots.
    ''' </summary>
    <DispId(46)>
    Function SetTee(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes T3, T2, Tf, Tw. SetTube_1 appends Radius after Tw.
    ''' </summary>
    <DispId(47)>
    Function SetTube(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Has exactly GetAutoSelectSteel's parameters; only the member name and DispId 48 differ.
    ''' </summary>
    <DispId(48)>
    Function GetAutoSelectAluminum(ByVal Name As String, ByRef NumberItems As Integer, ByRef SectName() As String, ByRef AutoStartSection As String, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Likewise has GetAutoSelectSteel's parameter list, under DispId 49.
    ''' </summary>
    <DispId(49)>
    Function GetAutoSelectColdFormed(ByVal Name As String, ByRef NumberItems As Integer, ByRef SectName() As String, ByRef AutoStartSection As String, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports Thickness, Radius and LipDepth after T3 and T2 in place of Tf and Tw. GetColdC_1
    ''' appends MirrorAbout2 after LipDepth.
    ''' </summary>
    <DispId(50)>
    Function GetColdC(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Has GetColdC's parameter list. GetColdHat_1 adds MirrorAbout2 in the same place.
    ''' </summary>
    <DispId(51)>
    Function GetColdHat(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' GetColdC's list with LipAngle after LipDepth. GetColdZ_1 then adds MirrorAbout2.
    ''' </summary>
    <DispId(52)>
    Function GetColdZ(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, ByRef LipAngle As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Returns two ByRef Double arrays, b() and d(), instead of scalar dimensions, so their lengths
    ''' come from the implementation. GetPrecastI_1 adds a T() array and a scalar C.
    ''' </summary>
    <DispId(57)>
    Function GetPrecastI(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef b() As Double, ByRef d() As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes Thickness, Radius and LipDepth ByVal after T3 and T2.
    ''' </summary>
    <DispId(62)>
    Function SetColdC(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Shares SetColdC's list, so a call written for either compiles against the other unchanged.
    ''' </summary>
    <DispId(63)>
    Function SetColdHat(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Inserts LipAngle after LipDepth. SetColdZ_1 adds MirrorAbout2 after LipAngle.
    ''' </summary>
    <DispId(64)>
    Function SetColdZ(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, ByVal LipAngle As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' b() and d() are ByRef even in this setter, so the implementation can change the caller's
    ''' arrays.
    ''' </summary>
    <DispId(69)>
    Function SetPrecastI(ByVal Name As String, ByVal MatProp As String, ByRef b() As Double, ByRef d() As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Reports T3, T2 and T2b only, with no Tf or Tw.
    ''' </summary>
    <DispId(73)>
    Function GetTrapezoidal(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef T2b As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes T3, T2, T2b in the order GetTrapezoidal reports them.
    ''' </summary>
    <DispId(74)>
    Function SetTrapezoidal(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal T2b As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Has twenty-two ByRef outputs. Compared with GetGeneral, I23 sits between I33 and S22, and
    ''' EccV2, EccV3 sit between R33 and Color. With positional arguments, every value from S22
    ''' onward moves one slot, and Color, Notes, GUID move three.
    ''' </summary>
    <DispId(53)>
    Function GetGeneral_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Area As Double, ByRef As2 As Double, ByRef As3 As Double, ByRef Torsion As Double, ByRef I22 As Double, ByRef I33 As Double, ByRef I23 As Double, ByRef S22 As Double, ByRef S33 As Double, ByRef Z22 As Double, ByRef Z33 As Double, ByRef R22 As Double, ByRef R33 As Double, ByRef EccV2 As Double, ByRef EccV3 As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Counting Name as slot 1, EccV3 is slot 19, so omitted optionals fill slots 20 to 22 with
    ''' Color -1, Notes "", GUID "".
    ''' </summary>
    <DispId(65)>
    Function SetGeneral_1(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Area As Double, ByVal As2 As Double, ByVal As3 As Double, ByVal Torsion As Double, ByVal I22 As Double, ByVal I33 As Double, ByVal I23 As Double, ByVal S22 As Double, ByVal S33 As Double, ByVal Z22 As Double, ByVal Z33 As Double, ByVal R22 As Double, ByVal R33 As Double, ByVal EccV2 As Double, ByVal EccV3 As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Returns three material strings in top flange, web, bottom flange order instead of one
    ''' MatProp, and no FileName. The dimensions follow GetISection's order.
    ''' </summary>
    <DispId(54)>
    Function GetHybridISection(ByVal Name As String, ByRef MatPropTopFlange As String, ByRef MatPropWeb As String, ByRef MatPropBotFlange As String, ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef T2b As Double, ByRef Tfb As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Lists materials web first (WebMaterial, TopFlangeMaterial, BotFlangeMaterial), unlike
    ''' GetHybridISection's top, web, bottom order. Dimensions come back in a single T() array.
    ''' </summary>
    <DispId(55)>
    Function GetHybridUSection(ByVal Name As String, ByRef WebMaterial As String, ByRef TopFlangeMaterial As String, ByRef BotFlangeMaterial As String, ByRef T() As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Returns stype as a String and Value as a Double for the Name. SetNotionalSize takes the same
    ''' pair ByVal.
    ''' </summary>
    <DispId(56)>
    Function GetNotionalSize(ByVal Name As String, ByRef stype As String, ByRef Value As Double) As Integer

    ''' <summary>
    ''' Returns B(), D() and T() as ByRef arrays plus a scalar C. B and D match GetPrecastI's b and
    ''' d, since VB names are case-insensitive.
    ''' </summary>
    <DispId(71)>
    Function GetPrecastI_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef B() As Double, ByRef D() As Double, ByRef T() As Double, ByRef C As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Same shape as GetPrecastI: two arrays, B() and D(), around the usual FileName, MatProp,
    ''' Color, Notes and GUID.
    ''' </summary>
    <DispId(58)>
    Function GetPrecastU(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, ByRef B() As Double, ByRef D() As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Returns fifteen doubles: GetSectProps's twelve, plus I23 after I33 and EccV2, EccV3 at the
    ''' end.
    ''' </summary>
    <DispId(59)>
    Function GetSectProps_1(ByVal Name As String, ByRef Area As Double, ByRef As2 As Double, ByRef As3 As Double, ByRef Torsion As Double, ByRef I22 As Double, ByRef I33 As Double, ByRef I23 As Double, ByRef S22 As Double, ByRef S33 As Double, ByRef Z22 As Double, ByRef Z33 As Double, ByRef R22 As Double, ByRef R33 As Double, ByRef EccV2 As Double, ByRef EccV3 As Double) As Integer

    ''' <summary>
    ''' Has SetAutoSelectSteel's parameters, including the "Median" default for AutoStartSection.
    ''' </summary>
    <DispId(60)>
    Function SetAutoSelectAluminum(ByVal Name As String, ByVal NumberItems As Integer, ByRef SectName() As String, Optional ByVal AutoStartSection As String = "Median", Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Same parameters again, so all three auto-select setters compile "Median" into callers that
    ''' omit AutoStartSection.
    ''' </summary>
    <DispId(61)>
    Function SetAutoSelectColdFormed(ByVal Name As String, ByVal NumberItems As Integer, ByRef SectName() As String, Optional ByVal AutoStartSection As String = "Median", Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes three material strings in top flange, web, bottom flange order, then the six
    ''' dimensions in SetISection's order.
    ''' </summary>
    <DispId(66)>
    Function SetHybridISection(ByVal Name As String, ByVal MatPropTopFlange As String, ByVal MatPropWeb As String, ByVal MatPropBotFlange As String, ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal T2b As Double, ByVal Tfb As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Materials come web first and dimensions as a ByRef T() array. All three materials are
    ''' strings, so a call that swaps them into SetHybridISection's order still compiles.
    ''' </summary>
    <DispId(67)>
    Function SetHybridUSection(ByVal Name As String, ByVal WebMaterial As String, ByVal TopFlangeMaterial As String, ByVal BotFlangeMaterial As String, ByRef T() As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes stype and Value ByVal; neither is written back.
    ''' </summary>
    <DispId(68)>
    Function SetNotionalSize(ByVal Name As String, ByVal stype As String, ByVal Value As Double) As Integer

    ''' <summary>
    ''' The scalar C is ByRef here, unlike every other scalar in the setters, so the implementation
    ''' can write into the caller's variable. A literal passed there becomes a temporary copy.
    ''' </summary>
    <DispId(72)>
    Function SetPrecastI_1(ByVal Name As String, ByVal MatProp As String, ByRef B() As Double, ByRef D() As Double, ByRef T() As Double, ByRef C As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes B() and D() ByRef, as SetPrecastI does.
    ''' </summary>
    <DispId(70)>
    Function SetPrecastU(ByVal Name As String, ByVal MatProp As String, ByRef B() As Double, ByRef D() As Double, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' After Tw come r and a single mirror Boolean, MirrorAbout3. GetSteelAngle reports both mirror
    ''' flags.
    ''' </summary>
    <DispId(80)>
    Function GetSteelTee(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, _
                        ByRef r As Double, ByRef MirrorAbout3 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' MirrorAbout3 is a required ByVal Boolean before the optionals, so it cannot be omitted.
    ''' </summary>
    <DispId(81)>
    Function SetSteelTee(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, ByVal r As Double, ByVal MirrorAbout3 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Replaces Tw with two values, TwF then TwT, and carries only MirrorAbout3.
    ''' </summary>
    <DispId(82)>
    Function GetConcreteTee(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef TwF As Double, _
                        ByRef TwT As Double, ByRef MirrorAbout3 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes TwF then TwT after Tf, in the order GetConcreteTee reports them.
    ''' </summary>
    <DispId(83)>
    Function SetConcreteTee(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal TwF As Double, ByVal TwT As Double, ByVal MirrorAbout3 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Reports MirrorAbout2 and MirrorAbout3, in that order, after r.
    ''' </summary>
    <DispId(84)>
    Function GetSteelAngle(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, _
                        ByRef r As Double, ByRef MirrorAbout2 As Boolean, ByRef MirrorAbout3 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' The two mirror flags are adjacent Booleans, so swapping them compiles without error; keep
    ''' MirrorAbout2 first.
    ''' </summary>
    <DispId(85)>
    Function SetSteelAngle(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, ByVal r As Double, ByVal MirrorAbout2 As Boolean, ByVal MirrorAbout3 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Uses TwC and TwT where GetConcreteTee uses TwF and TwT, and adds MirrorAbout2 ahead of
    ''' MirrorAbout3.
    ''' </summary>
    <DispId(86)>
    Function GetConcreteL(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef TwC As Double, _
                        ByRef TwT As Double, ByRef MirrorAbout2 As Boolean, ByRef MirrorAbout3 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes TwC, TwT, then both mirror flags, in the order GetConcreteL reports them.
    ''' </summary>
    <DispId(87)>
    Function SetConcreteL(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal TwC As Double, ByVal TwT As Double, ByVal MirrorAbout2 As Boolean, ByVal MirrorAbout3 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Has exactly GetRectangle's parameter list, under DispId 77.
    ''' </summary>
    <DispId(77)>
    Function GetPlate(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports a single T3 with a parameter list identical to GetCircle's, so the two differ only
    ''' by name and DispId (75 versus 7).
    ''' </summary>
    <DispId(75)>
    Function GetRod(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Matches SetRectangle's parameter list.
    ''' </summary>
    <DispId(78)>
    Function SetPlate(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Matches SetCircle's list: one dimension plus the three optionals.
    ''' </summary>
    <DispId(76)>
    Function SetRod(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Writes back only MatProp for the Name, without the dimensions the shape getters return
    ''' alongside it.
    ''' </summary>
    <DispId(88)>
    Function GetMaterial(ByVal Name As String, ByRef MatProp As String) As Integer

    ''' <summary>
    ''' Name and MatProp are both ByVal, and unlike the shape setters there is no Color, Notes or
    ''' GUID.
    ''' </summary>
    <DispId(89)>
    Function SetMaterial(ByVal Name As String, ByVal MatProp As String) As Integer

    ''' <summary>
    ''' Takes no Name. It fills NumberNames plus eight arrays: MyName, PropType, and t3, t2, tf, tw,
    ''' t2b, tfb, which reuse the scalar dimension names of the typed getters.
    ''' </summary>
    <DispId(79)>
    Function GetAllFrameProperties(ByRef NumberNames As Integer, ByRef MyName() As String, ByRef PropType() As eFramePropType, _
                    ByRef t3() As Double, ByRef t2() As Double, ByRef tf() As Double, ByRef tw() As Double, ByRef t2b() As Double, ByRef tfb() As Double) As Integer

    ''' <summary>
    ''' Adds Area() as a ninth array at the end. As a separate member with DispId 90, it leaves
    ''' callers of DispId 79 unaffected.
    ''' </summary>
    <DispId(90)>
    Function GetAllFrameProperties_2(ByRef NumberNames As Integer, ByRef MyName() As String, ByRef PropType() As eFramePropType, _
                    ByRef t3() As Double, ByRef t2() As Double, ByRef tf() As Double, ByRef tw() As Double, ByRef t2b() As Double, ByRef tfb() As Double, ByRef Area() As Double) As Integer

    ''' <summary>
    ''' Keeps GetRebarColumn's fourteen outputs in order, then appends a String and two Doubles
    ''' after ToBeDesigned.
    ''' </summary>
    <DispId(91)>
    Function GetRebarColumn_1(ByVal Name As String, ByRef MatPropLong As String, ByRef MatPropConfine As String, ByRef Pattern As Integer, ByRef ConfineType As Integer, _
             ByRef Cover As Double, ByRef NumberCBars As Integer, ByRef NumberR3Bars As Integer, ByRef NumberR2Bars As Integer, ByRef RebarSize As String, _
             ByRef TieSize As String, ByRef TieSpacingLongit As Double, ByRef Number2DirTieBars As Integer, ByRef Number3DirTieBars As Integer, _
             ByRef ToBeDesigned As Boolean, ByRef LongitCornerRebarSize As String, ByRef LongitRebarArea As Double, ByRef LongitCornerRebarArea As Double) As Integer

    ''' <summary>
    ''' Reports T3 but no T2, followed by Thickness, Radius and LipDepth.
    ''' </summary>
    <DispId(92)>
    Function GetColdL(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, _
                         ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports T3, T2, T2b, then Thickness and Radius, with no LipDepth.
    ''' </summary>
    <DispId(93)>
    Function GetColdI(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef T2b As Double, ByRef Thickness As Double, ByRef Radius As Double, _
                         ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports T3, T2, Thickness and Radius.
    ''' </summary>
    <DispId(94)>
    Function GetColdT(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Thickness As Double, ByRef Radius As Double, _
                         ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Has GetColdT's exact list, so only the name and DispId (95 versus 94) differ.
    ''' </summary>
    <DispId(95)>
    Function GetColdBox(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Thickness As Double, ByRef Radius As Double, _
                         ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Reports only T3 and Thickness, with no Radius.
    ''' </summary>
    <DispId(96)>
    Function GetColdPipe(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef Thickness As Double, _
                         ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes T3, Thickness, Radius and LipDepth ByVal, in the order GetColdL reports them.
    ''' </summary>
    <DispId(97)>
    Function SetColdL(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes T3, T2, T2b, Thickness and Radius.
    ''' </summary>
    <DispId(98)>
    Function SetColdI(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, ByVal T2b As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes T3, T2, Thickness and Radius, the same list as SetColdBox.
    ''' </summary>
    <DispId(99)>
    Function SetColdT(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Same parameter list as SetColdT.
    ''' </summary>
    <DispId(100)>
    Function SetColdBox(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Takes T3 and Thickness only.
    ''' </summary>
    <DispId(101)>
    Function SetColdPipe(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, _
                        ByVal Thickness As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Returns four ByRef arrays, b(), D(), T() and C(), plus an Integer CornerType and two
    ''' Booleans. C is an array here, unlike the scalar C of GetPrecastI_1.
    ''' </summary>
    <DispId(102)>
    Function GetPrecastSuperT(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef b() As Double, ByRef D() As Double, ByRef T() As Double, ByRef C() As Double, ByRef CornerType As Integer, ByRef MaxBrBl As Boolean, ByRef ClosedFlange As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' The four arrays are ByRef, while CornerType, MaxBrBl and ClosedFlange are ByVal and all
    ''' required before the optionals.
    ''' </summary>
    <DispId(103)>
    Function SetPrecastSuperT(ByVal Name As String, ByVal MatProp As String, _
                        ByRef b() As Double, ByRef d() As Double, ByRef T() As Double, ByRef C() As Double, ByVal CornerType As Integer, ByVal MaxBrBl As Boolean, ByVal ClosedFlange As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Reports T3, T2, Tf, Tw like GetTube, without Radius.
    ''' </summary>
    <DispId(104)>
    Function GetConcreteBox(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes T3, T2, Tf, Tw.
    ''' </summary>
    <DispId(105)>
    Function SetConcreteBox(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Shares GetConcreteBox's list exactly; DispIds 106 and 104 separate them.
    ''' </summary>
    <DispId(106)>
    Function GetConcreteCross(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Matches SetConcreteBox's parameter list.
    ''' </summary>
    <DispId(107)>
    Function SetConcreteCross(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Calls its first dimension Diameter rather than T3 and follows it with Tw. GetPipe has the
    ''' same slots as T3 and TW.
    ''' </summary>
    <DispId(108)>
    Function GetConcretePipe(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef Diameter As Double, ByRef Tw As Double, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes Diameter then Tw ByVal.
    ''' </summary>
    <DispId(109)>
    Function SetConcretePipe(ByVal Name As String, ByVal MatProp As String, ByVal Diameter As Double, ByVal Tw As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Places MirrorAbout3 after Dis with no FilletRadius; GetDblAngle_2 adds FilletRadius before
    ''' the flag.
    ''' </summary>
    <DispId(110)>
    Function GetDblAngle_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Dis As Double, _
                        ByRef MirrorAbout3 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' MirrorAbout3 is a required Boolean after Dis.
    ''' </summary>
    <DispId(111)>
    Function SetDblAngle_1(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, ByVal Dis As Double, ByVal MirrorAbout3 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Adds MirrorAbout2 after Tw, where the tee and double-angle variants use MirrorAbout3.
    ''' </summary>
    <DispId(112)>
    Function GetChannel_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, _
                        ByRef MirrorAbout2 As Boolean, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes MirrorAbout2 after Tw. SetChannel_2 puts FilletRadius between them.
    ''' </summary>
    <DispId(113)>
    Function SetChannel_1(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, ByVal MirrorAbout2 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Appends MirrorAbout2 after LipDepth.
    ''' </summary>
    <DispId(114)>
    Function GetColdC_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, _
                        ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, _
                        ByRef MirrorAbout2 As Boolean, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes MirrorAbout2 after LipDepth, in the order GetColdC_1 reports it.
    ''' </summary>
    <DispId(115)>
    Function SetColdC_1(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, _
                        ByVal MirrorAbout2 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Adds Radius after Tw under that plain name, unlike the variants that use FilletRadius.
    ''' </summary>
    <DispId(116)>
    Function GetTube_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Radius As Double, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes Radius after Tw.
    ''' </summary>
    <DispId(117)>
    Function SetTube_1(ByVal Name As String, ByVal MatProp As String, _
                        ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal Radius As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Appends MirrorAbout2 after LipDepth, as GetColdC_1 does.
    ''' </summary>
    <DispId(118)>
    Function GetColdHat_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, _
                        ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, ByRef MirrorAbout2 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Has SetColdC_1's exact parameter list.
    ''' </summary>
    <DispId(119)>
    Function SetColdHat_1(ByVal Name As String, ByVal MatProp As String, ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, ByVal MirrorAbout2 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Reports LipAngle and then MirrorAbout2 after LipDepth.
    ''' </summary>
    <DispId(120)>
    Function GetColdZ_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, _
                        ByRef Thickness As Double, ByRef Radius As Double, ByRef LipDepth As Double, ByRef LipAngle As Double, _
                        ByRef MirrorAbout2 As Boolean, _
                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes LipAngle then MirrorAbout2, matching GetColdZ_1.
    ''' </summary>
    <DispId(121)>
    Function SetColdZ_1(ByVal Name As String, ByVal MatProp As String, _
                        ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Thickness As Double, ByVal Radius As Double, ByVal LipDepth As Double, ByVal LipAngle As Double, _
                        ByVal MirrorAbout2 As Boolean, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Adds FilletRadius after Tw, with no mirror flag.
    ''' </summary>
    <DispId(122)>
    Function GetAngle_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, _
                        ByRef FilletRadius As Double, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' SetAngle_1("L1", "M", 0.15, 0.1, 0.01, 0.01, 0.005) passes FilletRadius 0.005 and leaves
    ''' Color -1, Notes "", GUID "".
    ''' </summary>
    <DispId(123)>
    Function SetAngle_1(ByVal Name As String, ByVal MatProp As String, _
                        ByVal T3 As Double, ByVal T2 As Double, _
                        ByVal Tf As Double, ByVal Tw As Double, ByVal FilletRadius As Double, _
                        Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Combines both channel extras: FilletRadius after Tw, then MirrorAbout2.
    ''' </summary>
    <DispId(124)>
    Function GetChannel_2(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                          ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef FilletRadius As Double, _
                          ByRef MirrorAbout2 As Boolean, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes FilletRadius then MirrorAbout2; Color comes right after the flag.
    ''' </summary>
    <DispId(125)>
    Function SetChannel_2(ByVal Name As String, ByVal MatProp As String, _
                         ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal FilletRadius As Double, _
                         ByVal MirrorAbout2 As Boolean, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Reports Dis, FilletRadius and MirrorAbout3, in that order, after Tw.
    ''' </summary>
    <DispId(126)>
    Function GetDblAngle_2(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                           ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Dis As Double, ByRef FilletRadius As Double, _
                           ByRef MirrorAbout3 As Boolean, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes Dis, FilletRadius, MirrorAbout3 in the order GetDblAngle_2 reports them.
    ''' </summary>
    <DispId(127)>
    Function SetDblAngle_2(ByVal Name As String, ByVal MatProp As String, _
                         ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal Dis As Double, ByVal FilletRadius As Double, _
                         ByVal MirrorAbout3 As Boolean, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Reports Dis then FilletRadius, with no mirror flag.
    ''' </summary>
    <DispId(128)>
    Function GetDblChannel_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef Dis As Double, ByRef FilletRadius As Double, _
                                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes Dis then FilletRadius.
    ''' </summary>
    <DispId(129)>
    Function SetDblChannel_1(ByVal Name As String, ByVal MatProp As String, _
                             ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal Dis As Double, ByVal FilletRadius As Double, _
                             Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Appends FilletRadius after Tfb.
    ''' </summary>
    <DispId(130)>
    Function GetISection_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                                        ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef T2b As Double, ByRef Tfb As Double, ByRef FilletRadius As Double, _
                                        ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes FilletRadius after Tfb.
    ''' </summary>
    <DispId(131)>
    Function SetISection_1(ByVal Name As String, ByVal MatProp As String, _
                                         ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal T2b As Double, ByVal Tfb As Double, ByVal FilletRadius As Double, _
                                         Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' FilletRadius and MirrorAbout3 follow Tw. GetSteelTee has r and MirrorAbout3 in the same
    ''' slots, so the two share parameter types and count.
    ''' </summary>
    <DispId(132)>
    Function GetTee_1(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                      ByRef T3 As Double, ByRef T2 As Double, ByRef Tf As Double, ByRef Tw As Double, ByRef FilletRadius As Double, _
                      ByRef MirrorAbout3 As Boolean, ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Shares parameter types with SetSteelTee; only the name and DispId (133 versus 81) differ.
    ''' </summary>
    <DispId(133)>
    Function SetTee_1(ByVal Name As String, ByVal MatProp As String, _
                         ByVal T3 As Double, ByVal T2 As Double, ByVal Tf As Double, ByVal Tw As Double, ByVal FilletRadius As Double, _
                         ByVal MirrorAbout3 As Boolean, Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

    ''' <summary>
    ''' Returns scalar dimensions B, D, tf, tfb, tw, twr and Chamfer, unlike the array-based precast
    ''' getters.
    ''' </summary>
    <DispId(134)> Function GetPrecastBox(ByVal Name As String, ByRef FileName As String, ByRef MatProp As String, _
                      ByRef B As Double, ByRef D As Double, ByRef tf As Double, ByRef tfb As Double, ByRef tw As Double, ByRef twr As Double, ByRef Chamfer As Double, _
                      ByRef Color As Integer, ByRef Notes As String, ByRef GUID As String) As Integer

    ''' <summary>
    ''' Takes the same seven doubles ByVal in GetPrecastBox's order. DispId 135 is the highest in
    ''' the interface.
    ''' </summary>
    <DispId(135)> Function SetPrecastBox(ByVal Name As String, ByVal MatProp As String, _
                         ByVal B As Double, ByVal D As Double, ByVal tf As Double, ByVal tfb As Double, ByVal tw As Double, ByVal twr As Double, ByVal Chamfer As Double, _
                         Optional ByVal Color As Integer = -1, Optional ByVal Notes As String = "", Optional ByVal GUID As String = "") As Integer

End Interface
