' Declares COM interop interfaces for reading cut-section data from a structure, one geometry
' interface per section family and, for six of the eight families, a result interface whose
' read-only property hands back that geometry interface. Every method takes the structure Name
' first, returns an Integer, and delivers its data through ByRef scalars or arrays, while CutIndex
' and girder, web, tendon, point or span indexes narrow the query. The Guid and DispId attributes
' from the Imports fix each interface's identity and each member's dispatch number, so callers
' depend on both staying unchanged. Extended signatures appear as separate _1 members with their
' own DispIds, beside originals that keep theirs.
Imports System.Runtime.InteropServices

''' <summary>
''' The Guid fixes the identifier COM clients bind to, and changing it makes this a different
''' interface to any existing client. For early-bound clients the declaration order of members sets
''' their slots, and the DispIds serve late-bound callers. Of the families here, this one and
''' cBASSteelUComp have no result interface.
''' </summary>
<Guid("AE5E426F-F12E-4140-9F0C-E035F454371A")>
Public Interface cBASConcBox
''' <summary>
''' Shares Name, CutIndex and WebIndex with GetSuperCutWebStressPoint and GetSuperCutWebValues.
''' Count is written back through ByRef, separately from the Integer return value.
''' </summary>
<DispId(1)> Function CountSuperCutWebStressPoint(ByVal Name As String, ByVal CutIndex As Integer, ByVal WebIndex As Integer, ByRef Count As Integer) As Integer
''' <summary>
''' RebarCount and one material name come back together with five ByRef arrays. Because the arrays
''' are ByRef, the callee may assign new arrays, so the caller reads them after the call rather than
''' relying on what it passed in.
''' </summary>
<DispId(2)> Function GetSuperCutGirderRebarLong(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX As Double(), ByRef RebarY As Double(), ByRef DType As Integer(), ByRef RebarSize As String(), ByRef NumberBars As Integer()) As Integer
''' <summary>
''' DistBefore and DistAfter are ByVal inputs. Unlike the longitudinal call, only the material name
''' and a single Double come back.
''' </summary>
<DispId(3)> Function GetSuperCutGirderRebarTransv(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal DistBefore As Double, ByVal DistAfter As Double, ByRef Mat As String, ByRef RebarTransV As Double) As Integer
''' <summary>
''' Y and AboveY are inputs, and three Doubles come back. cBASConcSlab declares the same signature
''' at DispId 4.
''' </summary>
<DispId(4)> Function GetSuperCutSectionPropsAtY(ByVal Name As String, ByVal CutIndex As Integer, ByVal Y As Double, ByVal AboveY As Boolean, ByRef YCG As Double, ByRef Area As Double, ByRef Inertia As Double) As Integer
<DispId(5)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' Takes the same inputs as GetSuperCutSectionValues plus three ByVal Doubles, Ct, Cw and Cb. It
''' has its own DispId 6, so late-bound calls to DispId 5 still reach the four-argument form.
''' </summary>
<DispId(6)> Function GetSuperCutSectionValues_1(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByVal Ct As Double, ByVal Cw As Double, ByVal Cb As Double, ByRef Value As Double) As Integer
''' <summary>
''' X is the only geometric input, and Status plus four Y values come back for it. cBASConcSlab
''' declares the same signature at DispId 6.
''' </summary>
<DispId(7)> Function GetSuperCutSlabCoordsAtX(ByVal Name As String, ByVal CutIndex As Integer, ByVal X As Double, ByRef Status As Integer, ByRef Y1 As Double, ByRef Y2 As Double, ByRef Y3 As Double, ByRef Y4 As Double) As Integer
''' <summary>
''' Location and Note come back beside the coordinates and material. cBASPrecastComp splits this
''' shape into a form without them and a _1 form with them.
''' </summary>
<DispId(8)> Function GetSuperCutStressPoint(ByVal Name As String, ByVal CutIndex As Integer, ByVal PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
<DispId(9)> Function GetSuperCutTendonNames(ByVal Name As String, ByVal CutIndex As Integer, ByVal TendonIndex As Integer, ByRef BridgeTendon As String, ByRef TendonObj As String) As Integer
<DispId(10)> Function GetSuperCutTendonValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal TendonIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' NumberWebs comes back with one Boolean and two Double arrays, all for the single height Y passed
''' in. The Box2, Solid and TBeam interfaces declare the same shape at DispId 10.
''' </summary>
<DispId(11)> Function GetSuperCutWebCoordsAtY(ByVal Name As String, ByVal CutIndex As Integer, ByVal Y As Double, ByRef NumberWebs As Integer, ByRef WebIsCut As Boolean(), ByRef WebLeft As Double(), ByRef WebRight As Double()) As Integer
<DispId(12)> Function GetSuperCutWebStressPoint(ByVal Name As String, ByVal CutIndex As Integer, ByVal WebIndex As Integer, ByVal PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String, ByRef Note As String) As Integer
<DispId(13)> Function GetSuperCutWebValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal WebIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' Matches GetSuperCutGirderRebarLong at DispId 2 except for the extra AreaFactor array. Declaring
''' it last leaves the older member's DispId and slot where they were.
''' </summary>
<DispId(14)> Function GetSuperCutGirderRebarLong_1(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX As Double(), ByRef RebarY As Double(), ByRef DType As Integer(), ByRef RebarSize As String(), ByRef NumberBars As Integer(), ByRef AreaFactor As Double()) As Integer
End Interface

''' <summary>
''' Parameters without a keyword are ByVal by Visual Basic default, so only the ByRef arguments are
''' written back. The member list and DispIds match cBASConcSolid and cBASConcTBeam one for one, but
''' each has its own Guid, so COM treats the three as distinct types that an object must implement
''' separately.
''' </summary>
<Guid("98503357-31AB-4DEA-9D4C-332D9DC10BDD")>
Public Interface cBASConcBox2
''' <summary>
''' Girder-level form of the point count: GirderIndex narrows the count, and the total is written to
''' CountPoint.
''' </summary>
<DispId(1)> Function CountSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef CountPoint As Integer) As Integer
''' <summary>
''' Item is an Integer selector, and the chosen name is written to sname.
''' </summary>
<DispId(2)> Function GetSuperCutGirderNames(Name As String, CutIndex As Integer, GirderIndex As Integer, Item As Integer, ByRef sname As String) As Integer
''' <summary>
''' Has the same name as the cBASConcBox member but DispId 3 instead of 2. Dispatch IDs belong to
''' each interface, so late-bound code must resolve them against the interface it actually holds.
''' </summary>
<DispId(3)> Function GetSuperCutGirderRebarLong(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
<DispId(4)> Function GetSuperCutGirderRebarTransv(Name As String, CutIndex As Integer, GirderIndex As Integer, DistBefore As Double, DistAfter As Double, ByRef mat As String, ByRef RebarTransv As Double) As Integer
''' <summary>
''' Tendons are addressed per girder here, by GirderIndex and TendonIndex together, whereas
''' cBASConcBox and cBASConcSlab address them per cut.
''' </summary>
<DispId(5)> Function GetSuperCutGirderTendonNames(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, ByRef BridgeTendon As String, ByRef TendonObj As String) As Integer
''' <summary>
''' Adds an Integer Item selector to the tendon address and returns one Double per call, so several
''' items need several calls.
''' </summary>
<DispId(6)> Function GetSuperCutGirderTendonValues(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(7)> Function GetSuperCutGirderValues(Name As String, CutIndex As Integer, GirderIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(8)> Function GetSuperCutSectionValues(Name As String, CutIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' Same outputs as the section-level stress point getter, with GirderIndex added before PointIndex.
''' </summary>
<DispId(9)> Function GetSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, PointIndex As Integer, ByRef x As Double, ByRef y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
<DispId(10)> Function GetSuperCutWebCoordsAtY(Name As String, CutIndex As Integer, y As Double, ByRef NumberWebs As Integer, ByRef WebIsCut() As Boolean, ByRef WebLeft() As Double, ByRef WebRight() As Double) As Integer
''' <summary>
''' DirectionFlag is an Integer input, and one spacing value comes back per call.
''' </summary>
<DispId(11)> Function GetSuperCutGirderRebarTransvSpac(Name As String, CutIndex As Integer, GirderIndex As Integer, DirectionFlag As Integer, ByRef RebarSpacing As Double) As Integer
''' <summary>
''' Differs from DispId 3 only by the AreaFactor array. Being declared last, it shifts no existing
''' member's slot.
''' </summary>
<DispId(12)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
End Interface

''' <summary>
''' The result interface for the Box2 family. Its Guid is separate from the geometry interface it
''' exposes.
''' </summary>
<Guid("0B565284-810E-40CF-9797-6A75AFF7E271")>
Public Interface cBASConcBox2Result
''' <summary>
''' The read-only property returns the Box2 geometry interface, so code holding only the result
''' object can still reach the section queries.
''' </summary>
<DispId(1)> ReadOnly Property BASConcBox2() As cBASConcBox2
''' <summary>
''' Six Boolean flags select force and moment components, and ResponseType is an Integer input. The
''' outputs are NumberResults plus string arrays LoadCase and StepType and Double arrays StepNum and
''' F1 through M3.
''' </summary>
<DispId(2)> Function BridgeSuperCutForcesGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal ResultF1 As Boolean, ByVal ResultF2 As Boolean, ByVal ResultF3 As Boolean, ByVal ResultM1 As Boolean, ByVal ResultM2 As Boolean, ByVal ResultM3 As Boolean, ByVal ResponseType As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef F1 As Double(), ByRef F2 As Double(), ByRef F3 As Double(), ByRef M1 As Double(), ByRef M2 As Double(), ByRef M3 As Double()) As Integer
''' <summary>
''' StressAveraging is a Double input placed before PointIndex. The outputs follow the same
''' NumberResults, LoadCase, StepType and StepNum pattern as the forces call, with one Stress array.
''' </summary>
<DispId(3)> Function BridgeSuperCutLongitStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal StressAveraging As Double, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double()) As Integer
End Interface

''' <summary>
''' No member of this interface takes a GirderIndex. Its rebar methods keep "Girder" in their names
''' but take only Name and CutIndex, and stress points are counted for the whole cut.
''' </summary>
<Guid("A1D5373B-8842-4008-8214-439B721A8345")>
Public Interface cBASConcSlab
''' <summary>
''' Counts points for the cut as a whole, whereas the girder-based interfaces count per girder.
''' </summary>
<DispId(1)> Function CountSuperCutStressPoint(Name As String, CutIndex As Integer, ByRef CountPoint As Integer) As Integer
<DispId(2)> Function GetSuperCutGirderRebarLong(Name As String, CutIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
''' <summary>
''' Takes the same DistBefore and DistAfter inputs as the other families' transverse rebar call,
''' minus the GirderIndex.
''' </summary>
<DispId(3)> Function GetSuperCutGirderRebarTransv(Name As String, CutIndex As Integer, DistBefore As Double, DistAfter As Double, ByRef Mat As String, ByRef RebarTransV As Double) As Integer
<DispId(4)> Function GetSuperCutSectionPropsAtY(ByVal Name As String, ByVal CutIndex As Integer, ByVal Y As Double, ByVal AboveY As Boolean, ByRef YCG As Double, ByRef Area As Double, ByRef Inertia As Double) As Integer
<DispId(5)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(6)> Function GetSuperCutSlabCoordsAtX(Name As String, CutIndex As Integer, X As Double, ByRef Status As Integer, ByRef Y1 As Double, ByRef Y2 As Double, ByRef Y3 As Double, ByRef Y4 As Double) As Integer
<DispId(7)> Function GetSuperCutStressPoint(Name As String, CutIndex As Integer, PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
<DispId(8)> Function GetSuperCutTendonNames(Name As String, CutIndex As Integer, TendonIndex As Integer, ByRef BridgeTendon As String, ByRef TendonObj As String) As Integer
<DispId(9)> Function GetSuperCutTendonValues(Name As String, CutIndex As Integer, TendonIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' Has DispId 10 here, while the same-named member has DispId 14 on cBASConcBox and 12 on the Box2,
''' Solid and TBeam interfaces.
''' </summary>
<DispId(10)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
End Interface

''' <summary>
''' The result interface for the slab family.
''' </summary>
<Guid("A11323A9-454B-4E37-A467-2749E7032367")>
Public Interface cBASConcSlabResult
''' <summary>
''' Returns the slab geometry interface through a read-only property, matching the pattern of the
''' other result interfaces.
''' </summary>
<DispId(1)> ReadOnly Property BASConcSlab() As cBASConcSlab
''' <summary>
''' Unlike the girder-based result interfaces, there is no forces method, and this stress call takes
''' neither GirderIndex nor StressAveraging.
''' </summary>
<DispId(2)> Function BridgeSuperCutLongitStress(ByVal Name As String, ByVal CutIndex As Integer, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double()) As Integer
End Interface

''' <summary>
''' Some members spell out ByVal where Box2 and TBeam leave it implicit, which in Visual Basic means
''' the same thing. Calls written against one interface therefore pass arguments identically to the
''' others.
''' </summary>
<Guid("FE7219E2-3FC3-4854-8106-ABF0300AECC8")>
Public Interface cBASConcSolid
''' <summary>
''' Matches DispId 1 on cBASConcBox2 and cBASConcTBeam.
''' </summary>
<DispId(1)> Function CountSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef CountPoint As Integer) As Integer
<DispId(2)> Function GetSuperCutGirderNames(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef sname As String) As Integer
<DispId(3)> Function GetSuperCutGirderRebarLong(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
<DispId(4)> Function GetSuperCutGirderRebarTransv(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal DistBefore As Double, ByVal DistAfter As Double, ByRef mat As String, ByRef RebarTransv As Double) As Integer
<DispId(5)> Function GetSuperCutGirderTendonNames(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, ByRef BridgeTendon As String, ByRef TendonObj As String) As Integer
<DispId(6)> Function GetSuperCutGirderTendonValues(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(7)> Function GetSuperCutGirderValues(Name As String, CutIndex As Integer, GirderIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(8)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(9)> Function GetSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, PointIndex As Integer, ByRef x As Double, ByRef y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
<DispId(10)> Function GetSuperCutWebCoordsAtY(Name As String, CutIndex As Integer, y As Double, ByRef NumberWebs As Integer, ByRef WebIsCut() As Boolean, ByRef WebLeft() As Double, ByRef WebRight() As Double) As Integer
<DispId(11)> Function GetSuperCutGirderRebarTransvSpac(Name As String, CutIndex As Integer, GirderIndex As Integer, DirectionFlag As Integer, ByRef RebarSpacing As Double) As Integer
<DispId(12)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
End Interface

''' <summary>
''' The result interface for the solid family, with the same member shapes and DispIds as
''' cBASConcBox2Result.
''' </summary>
<Guid("ADA8FF9A-83F9-4667-BE28-CE95297D70BE")>
Public Interface cBASConcSolidResult
''' <summary>
''' The read-only property type is the only difference from the Box2 and TBeam result interfaces.
''' </summary>
<DispId(1)> ReadOnly Property BASConcSolid() As cBASConcSolid
<DispId(2)> Function BridgeSuperCutForcesGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal ResultF1 As Boolean, ByVal ResultF2 As Boolean, ByVal ResultF3 As Boolean, ByVal ResultM1 As Boolean, ByVal ResultM2 As Boolean, ByVal ResultM3 As Boolean, ByVal ResponseType As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef F1 As Double(), ByRef F2 As Double(), ByRef F3 As Double(), ByRef M1 As Double(), ByRef M2 As Double(), ByRef M3 As Double()) As Integer
<DispId(3)> Function BridgeSuperCutLongitStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal StressAveraging As Double, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double()) As Integer
End Interface

''' <summary>
''' Same member list and DispIds as cBASConcBox2 and cBASConcSolid, under its own Guid.
''' </summary>
<Guid("3BDA720D-D6CA-411C-A8DE-7B6D71B4E84A")>
Public Interface cBASConcTBeam
<DispId(1)> Function CountSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef CountPoint As Integer) As Integer
<DispId(2)> Function GetSuperCutGirderNames(Name As String, CutIndex As Integer, GirderIndex As Integer, Item As Integer, ByRef sname As String) As Integer
<DispId(3)> Function GetSuperCutGirderRebarLong(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
<DispId(4)> Function GetSuperCutGirderRebarTransv(Name As String, CutIndex As Integer, GirderIndex As Integer, DistBefore As Double, DistAfter As Double, ByRef mat As String, ByRef RebarTransv As Double) As Integer
<DispId(5)> Function GetSuperCutGirderTendonNames(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, ByRef BridgeTendon As String, ByRef TendonObj As String) As Integer
<DispId(6)> Function GetSuperCutGirderTendonValues(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(7)> Function GetSuperCutGirderValues(Name As String, CutIndex As Integer, GirderIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(8)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(9)> Function GetSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, PointIndex As Integer, ByRef x As Double, ByRef y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
<DispId(10)> Function GetSuperCutWebCoordsAtY(Name As String, CutIndex As Integer, y As Double, ByRef NumberWebs As Integer, ByRef WebIsCut() As Boolean, ByRef WebLeft() As Double, ByRef WebRight() As Double) As Integer
<DispId(11)> Function GetSuperCutGirderRebarTransvSpac(Name As String, CutIndex As Integer, GirderIndex As Integer, DirectionFlag As Integer, ByRef RebarSpacing As Double) As Integer
<DispId(12)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
End Interface

''' <summary>
''' The result interface for the TBeam family.
''' </summary>
<Guid("0EA8D1A1-9431-465B-89BD-12D1F4D99846")>
Public Interface cBASConcTBeamResult
''' <summary>
''' Returns cBASConcTBeam so the geometry queries are reachable from the result object.
''' </summary>
<DispId(1)> ReadOnly Property BASConcTBeam() As cBASConcTBeam
<DispId(2)> Function BridgeSuperCutForcesGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal ResultF1 As Boolean, ByVal ResultF2 As Boolean, ByVal ResultF3 As Boolean, ByVal ResultM1 As Boolean, ByVal ResultM2 As Boolean, ByVal ResultM3 As Boolean, ByVal ResponseType As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef F1 As Double(), ByRef F2 As Double(), ByRef F3 As Double(), ByRef M1 As Double(), ByRef M2 As Double(), ByRef M3 As Double()) As Integer
<DispId(3)> Function BridgeSuperCutLongitStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal StressAveraging As Double, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double()) As Integer
End Interface

''' <summary>
''' GirderPart is an extra Integer input on the point count and on both point getters. Those three
''' calls share Name, CutIndex, GirderIndex and GirderPart before any point-specific argument.
''' </summary>
<Guid("A938FDA2-F248-4493-A39C-E354A5E52309")>
Public Interface cBASPrecastComp
''' <summary>
''' Adds GirderPart after GirderIndex, so a positional call written for the Box2 form would pass
''' CountPoint in the wrong place.
''' </summary>
<DispId(1)> Function CountSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, GirderPart As Integer, ByRef CountPoint As Integer) As Integer
<DispId(2)> Function GetSuperCutGirderNames(ByVal Name As String, CutIndex As Integer, GirderIndex As Integer, ByVal Item As Integer, ByRef SName As String) As Integer
<DispId(3)> Function GetSuperCutGirderRebarLong(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
<DispId(4)> Function GetSuperCutGirderRebarTransv(Name As String, CutIndex As Integer, GirderIndex As Integer, DistBefore As Double, DistAfter As Double, ByRef Mat As String, ByRef RebarTransv As Double) As Integer
<DispId(5)> Function GetSuperCutGirderTendonNames(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, ByRef BridgeTendon As String, ByRef TendonObj As String) As Integer
<DispId(6)> Function GetSuperCutGirderTendonValues(Name As String, CutIndex As Integer, GirderIndex As Integer, TendonIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(7)> Function GetSuperCutGirderValues(Name As String, CutIndex As Integer, GirderIndex As Integer, Item As Integer, ByRef Value As Double) As Integer
<DispId(8)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' Returns only coordinates and material. Location and Note come from
''' GetSuperCutStressPointGirder_1 at DispId 10, which otherwise takes the same arguments.
''' </summary>
<DispId(9)> Function GetSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, GirderPart As Integer, PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String) As Integer
''' <summary>
''' Has DispId 10 and sits mid-list, so GetSuperCutGirderPropsAtY and the later members follow it in
''' slot order.
''' </summary>
<DispId(10)> Function GetSuperCutStressPointGirder_1(Name As String, CutIndex As Integer, GirderIndex As Integer, GirderPart As Integer, PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
''' <summary>
''' Girder-level form of the section query at a height: GirderIndex is added, y and AboveY are ByVal
''' inputs, and ycg, Area and Inertia are outputs.
''' </summary>
<DispId(11)> Function GetSuperCutGirderPropsAtY(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal y As Double, ByVal AboveY As Boolean, ByRef ycg As Double, ByRef Area As Double, ByRef Inertia As Double) As Integer
<DispId(12)> Function GetSuperCutGirderRebarTransvSpac(Name As String, CutIndex As Integer, GirderIndex As Integer, DirectionFlag As Integer, ByRef RebarSpacing As Double) As Integer
''' <summary>
''' Here at DispId 13, the last member, and otherwise the same as GetSuperCutGirderRebarLong at
''' DispId 3.
''' </summary>
<DispId(13)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
End Interface

''' <summary>
''' The result interface for the precast family, with a third result method beyond the forces and
''' stress calls.
''' </summary>
<Guid("0EB604CE-75D7-4BD1-9B49-4F6DC2177AB9")>
Public Interface cBASPrecastCompResult
<DispId(1)> ReadOnly Property BASPrecastComp() As cBASPrecastComp
''' <summary>
''' The moment array is spelled m1 here. Visual Basic matches named arguments without regard to
''' case, so callers writing M1:= still bind to it.
''' </summary>
<DispId(2)> Function BridgeSuperCutForcesGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal ResultF1 As Boolean, ByVal ResultF2 As Boolean, ByVal ResultF3 As Boolean, ByVal ResultM1 As Boolean, ByVal ResultM2 As Boolean, ByVal ResultM3 As Boolean, ByVal ResponseType As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef F1 As Double(), ByRef F2 As Double(), ByRef F3 As Double(), ByRef m1 As Double(), ByRef M2 As Double(), ByRef M3 As Double()) As Integer
''' <summary>
''' GirderPart sits between GirderIndex and StressAveraging, which the Box2, Solid and TBeam forms
''' do not have, so positional arguments do not line up across families.
''' </summary>
<DispId(3)> Function BridgeSuperCutLongitStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal StressAveraging As Double, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double()) As Integer
''' <summary>
''' Takes a ShearFactor but no GirderPart or StressAveraging. It returns SMax, SMin, sangle and an
''' Integer TypeCorresp array alongside the usual LoadCase, StepType and StepNum arrays.
''' </summary>
<DispId(4)> Function BridgeSuperCutPrincStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal PointIndex As Integer, ByVal ShearFactor As Double, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef SMax As Double(), ByRef SMin As Double(), ByRef sangle As Double(), ByRef TypeCorresp As Integer()) As Integer
End Interface

''' <summary>
''' DispIds 1 through 11 match cBASSteelUComp member for member, and the two diverge from 12 on.
''' GetSuperCutGirderRebarLong_1, for example, is DispId 16 here and 13 there.
''' </summary>
<Guid("E5E0D080-FF31-40E7-A13B-5674F18A1FB8")>
Public Interface cBASSteelIComp
<DispId(1)> Function CountSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, GirderPart As Integer, ByRef CountPoint As Integer) As Integer
''' <summary>
''' Takes no CutIndex, so results are keyed by girder alone, with Count and five ByRef arrays.
''' </summary>
<DispId(2)> Function GetCrossDiaphragms(ByVal Name As String, ByVal GirderIndex As Integer, ByRef Count As Integer, ByRef SpanNumber As Integer(), ByRef GirderDist As Double(), ByRef Side As Integer(), ByRef Skew As Double(), ByRef DiaphProperty As String()) As Integer
''' <summary>
''' Returns a span number together with a distance for the given cut and girder.
''' </summary>
<DispId(3)> Function GetGirderDistance(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef Span As Integer, ByRef GirderDistance As Double) As Integer
''' <summary>
''' Like GetCrossDiaphragms it is keyed by girder only, and SpanCount comes back with the Length
''' array.
''' </summary>
<DispId(4)> Function GetGirderLength(ByVal Name As String, ByVal GirderIndex As Integer, ByRef SpanCount As Integer, ByRef Length As Double()) As Integer
''' <summary>
''' LoadCase is a String and StepNum a Double, the same types as one element of the LoadCase and
''' StepNum arrays returned by the result stress calls. Values read there can be passed straight in.
''' </summary>
<DispId(5)> Function GetSlabStatusAtGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal LoadCase As String, ByVal StepNum As Double, ByRef Status As Integer) As Integer
''' <summary>
''' Keyed by Span rather than CutIndex. Item selects the name, which comes back in a String Value,
''' whereas most Value outputs in this file are Double.
''' </summary>
<DispId(6)> Function GetSpanGirderNames(ByVal Name As String, ByVal Span As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef Value As String) As Integer
<DispId(7)> Function GetSuperCutGirderNames(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef SName As String) As Integer
<DispId(8)> Function GetSuperCutGirderRebarLong(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
<DispId(9)> Function GetSuperCutGirderValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(10)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(11)> Function GetSuperCutStressPointGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
''' <summary>
''' Returns two Double ratios per girder at the cut, with no Item selector.
''' </summary>
<DispId(12)> Function GetSuperCutGirderFlangeNetAreaRatios(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef TopAreaRatio As Double, ByRef BotAreaRatio As Double) As Integer
''' <summary>
''' Returns two Integer cut indexes and a Double ratio for each of two directions. The indexes have
''' the same type as the CutIndex input accepted elsewhere.
''' </summary>
<DispId(13)> Function GetGirderDiaphragmsCutIndex(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef DwnDiaphCutIndex1 As Integer, ByRef DwnDiaphCutIndex2 As Integer, ByRef DwnDistRatio As Double, ByRef UpDiaphCutIndex1 As Integer, ByRef UpDiaphCutIndex2 As Integer, ByRef UpDistRatio As Double) As Integer
''' <summary>
''' Keyed by cut with no GirderIndex, and returns MaxGirderCount with an Integer
''' GirderPresenceArray.
''' </summary>
<DispId(14)> Function GetSuperCutGirderAvailability(ByVal Name As String, ByVal CutIndex As Integer, ByRef MaxGirderCount As Integer, ByRef GirderPresenceArray As Integer()) As Integer
''' <summary>
''' Keyed by PanelIndex, not by cut or girder, and Item selects the Double returned.
''' </summary>
<DispId(15)> Function GetPanelInfo(ByVal Name As String, ByVal PanelIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(16)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
''' <summary>
''' NumberItems comes back with four Double arrays. cBASSteelUComp declares the same signature at
''' DispId 14.
''' </summary>
<DispId(17)> Function GetLongStiffAtGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef NumberItems As Integer, ByRef VertLocation As Double(), ByRef Area As Double(), ByRef Ixx As Double(), ByRef Iyy As Double()) As Integer
End Interface

<Guid("0A0490D3-EAF6-4E09-9A1D-1479AFC2CAD7")>
Public Interface cBASSteelICompResult
''' <summary>
''' Returns cBASSteelIComp through a read-only property.
''' </summary>
<DispId(1)> ReadOnly Property BASSteelIComp() As cBASSteelIComp
<DispId(2)> Function BridgeSuperCutForcesGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal ResultF1 As Boolean, ByVal ResultF2 As Boolean, ByVal ResultF3 As Boolean, ByVal ResultM1 As Boolean, ByVal ResultM2 As Boolean, ByVal ResultM3 As Boolean, ByVal ResponseType As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef F1 As Double(), ByRef F2 As Double(), ByRef F3 As Double(), ByRef M1 As Double(), ByRef M2 As Double(), ByRef M3 As Double()) As Integer
''' <summary>
''' StressInSlab is an Integer array passed ByRef before the ByVal PointIndex. Unlike the
''' surrounding inputs, the callee may replace it.
''' </summary>
<DispId(3)> Function BridgeSuperCutLongitStressGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal StressAveraging As Double, ByRef StressInSlab As Integer(), ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double()) As Integer
''' <summary>
''' Matches DispId 3 but adds a ByVal SlabTStressLimit after StressInSlab and an Integer SlabCracked
''' output array at the end. The DispId 3 form keeps its signature and slot.
''' </summary>
<DispId(4)> Function BridgeSuperCutLongitStressGirder_1(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal StressAveraging As Double, ByRef StressInSlab As Integer(), ByVal SlabTStressLimit As Double, ByVal PointIndex As Integer, ByRef NumberResults As Integer, ByRef LoadCase As String(), ByRef StepType As String(), ByRef StepNum As Double(), ByRef Stress As Double(), ByRef SlabCracked As Integer()) As Integer
End Interface

''' <summary>
''' Shares its first eleven members with cBASSteelIComp and has no result interface in this file.
''' </summary>
<Guid("81424EDE-C3FA-4CB8-A748-81E34C22722E")>
Public Interface cBASSteelUComp
<DispId(1)> Function CountSuperCutStressPointGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, GirderPart As Integer, ByRef CountPoint As Integer) As Integer
<DispId(2)> Function GetCrossDiaphragms(ByVal Name As String, ByVal GirderIndex As Integer, ByRef Count As Integer, ByRef SpanNumber As Integer(), ByRef GirderDist As Double(), ByRef Side As Integer(), ByRef Skew As Double(), ByRef DiaphProperty As String()) As Integer
<DispId(3)> Function GetGirderDistance(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef Span As Integer, ByRef GirderDistance As Double) As Integer
<DispId(4)> Function GetGirderLength(ByVal Name As String, ByVal GirderIndex As Integer, ByRef SpanCount As Integer, ByRef Length As Double()) As Integer
<DispId(5)> Function GetSlabStatusAtGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal LoadCase As String, ByVal StepNum As Double, ByRef Status As Integer) As Integer
<DispId(6)> Function GetSpanGirderNames(ByVal Name As String, ByVal Span As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef Value As String) As Integer
<DispId(7)> Function GetSuperCutGirderNames(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef SName As String) As Integer
<DispId(8)> Function GetSuperCutGirderRebarLong(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer) As Integer
<DispId(9)> Function GetSuperCutGirderValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(10)> Function GetSuperCutSectionValues(ByVal Name As String, ByVal CutIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
<DispId(11)> Function GetSuperCutStressPointGirder(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal GirderPart As Integer, ByVal PointIndex As Integer, ByRef X As Double, ByRef Y As Double, ByRef MatProp As String, ByRef Location As Integer, ByRef Note As String) As Integer
''' <summary>
''' GetTopFlangeInfo exists only on this interface and takes DispId 12, which cBASSteelIComp assigns
''' to GetSuperCutGirderFlangeNetAreaRatios.
''' </summary>
<DispId(12)> Function GetTopFlangeInfo(ByVal Name As String, ByVal CutIndex As Integer, ByVal GirderIndex As Integer, ByVal Item As Integer, ByRef Value As Double) As Integer
''' <summary>
''' DispId 13 here and 16 on cBASSteelIComp, so late-bound callers handling both families must look
''' it up by name.
''' </summary>
<DispId(13)> Function GetSuperCutGirderRebarLong_1(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef Mat As String, ByRef RebarCount As Integer, ByRef RebarX() As Double, ByRef RebarY() As Double, ByRef DType() As Integer, ByRef RebarSize() As String, ByRef NumberBars() As Integer, ByRef AreaFactor() As Double) As Integer
<DispId(14)> Function GetLongStiffAtGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef NumberItems As Integer, ByRef VertLocation As Double(), ByRef Area As Double(), ByRef Ixx As Double(), ByRef Iyy As Double()) As Integer
''' <summary>
''' Exists only on this interface. Compared with GetLongStiffAtGirder, it returns HorizLocation and
''' yCG arrays in place of VertLocation, plus Area, Ixx and Iyy.
''' </summary>
<DispId(15)> Function GetLongStiffBotFlangeAtGirder(Name As String, CutIndex As Integer, GirderIndex As Integer, ByRef NumberItems As Integer, ByRef HorizLocation As Double(), ByRef yCG As Double(), ByRef Area As Double(), ByRef Ixx As Double(), ByRef Iyy As Double()) As Integer
End Interface
