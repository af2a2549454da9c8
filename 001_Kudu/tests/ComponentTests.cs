/*
 * Drives each Kudu component through the same steps the host uses, and checks its outputs against
 * model.json as served by an AnalysisProgram.Program registered in this process. Every test gets a
 * fresh instance: the constructor puts the document in meters and registers a program under the
 * default ProgID, and Dispose revokes it. Solve creates a component, picks its context-menu mode,
 * switches Run? on, sets the other inputs and computes it. Out and Warnings then read what the
 * solve left behind. Parallel runs are turned off because all tests share the COM registrations,
 * RhinoDoc.ActiveDoc and the static state in Utilities.
 */
using Grasshopper.Kernel;
using Kudu;
using Rhino;
using Rhino.Geometry;
using System;
using System.Collections.Generic;
using System.Linq;
using Xunit;
using static Host.Program;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>
/// Each component created, given its inputs and solved as the host does it, against the analysis
/// program's stand-in running the sample model in this process.
/// </summary>
public class ComponentTests : IDisposable
{
    readonly AnalysisProgram.Program running;

    public ComponentTests()
    {
        // xUnit builds a new instance for every test, so this runs before each one. It is needed
        // because DrawTendons and the conversion tests switch the document to millimeters or feet,
        // and the next test must start in meters again.
        RhinoDoc.ActiveDoc.ModelUnitSystem = UnitSystem.Meters;
        // Passing null keeps the program's default ProgID, which is the first one
        // Utilities.IsAttached tries.
        running = Start(null);
    }

    /// <summary>
    /// If the test already called ApplicationExit, both cookies are 0 and this does nothing.
    /// </summary>
    public void Dispose() => running.UnsetAsActiveObject();

    static AnalysisProgram.Program Start(string progID)
    {
        // Every program deserializes model.json anew. Changing one program's Model, as the
        // GetJoints test does, therefore leaves every other program's Model untouched.
        var program = progID == null ? new AnalysisProgram.Program("model.json") : new AnalysisProgram.Program("model.json", progID);
        program.SetAsActiveObject();
        return program;
    }

    /// <summary>
    /// The mode is picked before any input is set. A mode switch rebuilds the parameters, as
    /// AModeSwitchRebuildsTheParameters shows, so data set beforehand would sit on parameters that
    /// are gone. Run? is set to true first, then each named input gets its values as persistent
    /// data.
    /// </summary>
    static GH_Component Solve(string name, string mode = null, params (string input, object[] values)[] inputs)
    {
        var component = Create(name);
        if (mode != null)
            PickMode(component, mode);
        SetInput(component, "Run?", true);
        foreach (var (input, values) in inputs)
            SetInput(component, input, values);
        component.ComputeData();
        return component;
    }

    /// <summary>
    /// Pairs an input name with its values. A list input is written as In("LoadCaseComboName",
    /// "Dead", "1.4D").
    /// </summary>
    static (string, object[]) In(string input, params object[] values) => (input, values);

    static List<object> Out(GH_Component component, string name) => component.Params.Output.First(p => p.Name == name).VolatileData;

    /// <summary>
    /// Utilities.CheckRet adds one warning for each nonzero return, so Assert.Single on this list
    /// means exactly one program call failed.
    /// </summary>
    static IList<string> Warnings(GH_Component component) => component.RuntimeMessages(GH_RuntimeMessageLevel.Warning);

    /// <summary>
    /// Point[3] is the fourth joint in list order. The ByName and OnStory modes add a Name input
    /// and a StoryName input.
    /// </summary>
    [Fact]
    public void GetJointsListsEveryJointByNameAndOnAStory()
    {
        var all = Solve("GetJoints");
        Assert.Equal(10, Out(all, "NumberNames").Single());
        Assert.Equal(new Point3d(6, 0, 3.5), Out(all, "Point")[3]);
        var byName = Solve("GetJoints", "ByName", In("Name", "3"));
        Assert.Equal(new Point3d(0, 0, 3.5), Out(byName, "Point").Single());
        var onStory = Solve("GetJoints", "OnStory", In("StoryName", "Story2"));
        Assert.Equal(new object[] { "5", "6" }, Out(onStory, "Name"));
    }

    /// <summary>
    /// After ApplicationExit no program is registered, so IsAttached sets SapModel to null and puts
    /// an error on the component. The SAP2000 program is found only after the ETABS and SAFE
    /// ProgIDs have failed, because Utilities tries them in order. With its first three joints
    /// removed, Point[3] is the joint that was seventh in the file.
    /// </summary>
    [Fact]
    public void GetJointsFollowsTheRunningProgramAndReadsPointByPointFromOneThatListsOnlyNames()
    {
        Assert.Equal(10, Out(Solve("GetJoints"), "NumberNames").Single());
        running.ApplicationExit(false);
        var closed = Solve("GetJoints");
        Assert.Empty(Out(closed, "Point"));
        Assert.NotEmpty(closed.RuntimeMessages(GH_RuntimeMessageLevel.Error));
        Assert.Null(Utilities.SapModel);
        var other = new AnalysisProgram.Program("model.json", "CSI.SAP2000.API.SapObject");
        // The joints are removed before registration, and only from this program's own copy of the
        // model.
        other.Model.Objects["Joints"].RemoveRange(0, 3);
        other.SetAsActiveObject();
        var all = Solve("GetJoints");
        Assert.Equal("CSI.SAP2000.API.SapObject", Utilities.SAPObjectName);
        Assert.Equal(7, Out(all, "Point").Count);
        Assert.Equal(new Point3d(0, 6, 3.5), Out(all, "Point")[3]);
        // Revoked here because Dispose unsets only the running program, not this one.
        other.UnsetAsActiveObject();
    }

    [Fact]
    public void GetPiersGivesEachStorysSection()
    {
        // There is one row per story, so CG[1] is the section line for Story2.
        var piers = Solve("GetPiers", null, In("Name", "P1"));
        Assert.Equal(new object[] { "Story1", "Story2" }, Out(piers, "StoryName"));
        Assert.Equal(new Line(0, 0, 3.5, 0, 0, 7), Out(piers, "CG")[1]);
    }

    [Fact]
    public void GetSpandrelsGivesEachStorysSection()
    {
        var spandrels = Solve("GetSpandrels", null, In("Name", "S1"));
        Assert.Equal(2, Out(spandrels, "NumberStories").Single());
        Assert.Equal(new Line(0, 0, 3.2, 6, 0, 3.2), Out(spandrels, "CG")[0]);
    }

    [Fact]
    public void GetDesignStripsDrawsEachStrip()
    {
        var strips = Solve("GetDesignStrips");
        Assert.Equal("CSA1", Out(strips, "Name").Single());
        var curve = (PolylineCurve)Out(strips, "Curve").Single();
        Assert.Equal(new Point3d(6, 3, 3.5), curve.PointAtEnd);
    }

    [Fact]
    public void GetMaterialPropertiesReadsEachMaterialByItsType()
    {
        var materials = Solve("GetMaterialProperties");
        // Name, Fy and Fc run parallel: Fy[1] belongs to S355 and Fc[0] to C30.
        Assert.Equal(new object[] { "C30", "S355", "B500", "Y1860" }, Out(materials, "Name"));
        Assert.Equal(355000.0, Out(materials, "Fy")[1]);
        Assert.Equal(30000.0, Out(materials, "Fc")[0]);
    }

    [Fact]
    public void GetTendonsDrawsEachTendon()
    {
        var tendons = Solve("GetTendons");
        var curve = (PolylineCurve)Out(tendons, "Curve").Single();
        Assert.Equal(3, curve.PointCount);
        Assert.Equal(new Point3d(3, 1.5, 3.35), curve.Point(1));
    }

    [Fact]
    public void GetFrameLoadAssignsReadsEachKindOfLoad()
    {
        // With no mode picked, the component reads point loads. In Distributed mode, ItemType 1
        // makes G1 a group name, and the loads of that group's frames all belong to B1.
        var point = Solve("GetFrameLoadAssigns", null, In("Name", "B1"));
        Assert.Equal(20.0, Out(point, "Val").Single());
        var distributed = Solve("GetFrameLoadAssigns", "Distributed", In("Name", "G1"), In("ItemType", 1));
        Assert.Equal(new object[] { "B1" }, Out(distributed, "FrameName"));
        var temperature = Solve("GetFrameLoadAssigns", "Temperature", In("Name", "B2"));
        Assert.Equal(15.0, Out(temperature, "Val").Single());
    }

    [Fact]
    public void GetObjectGroupAssignsFindsTheGroupsOfAnyKindOfObject()
    {
        // A name found under any kind of object gives Ret 0. Z9 matches none, so Ret is nonzero
        // and one warning is added.
        var joint = Solve("GetObjectGroupAssigns", null, In("Name", "3"));
        Assert.Equal(0, Out(joint, "Ret").Single());
        Assert.Equal(new object[] { "G1" }, Out(joint, "GroupName"));
        var tendon = Solve("GetObjectGroupAssigns", null, In("Name", "T1"));
        Assert.Equal(new object[] { "G1", "Slab" }, Out(tendon, "GroupName"));
        var unknown = Solve("GetObjectGroupAssigns", null, In("Name", "Z9"));
        Assert.NotEqual(0, Out(unknown, "Ret").Single());
        Assert.Single(Warnings(unknown));
    }

    [Fact]
    public void GetObjectsInGroupListsItsObjects()
    {
        var group = Solve("GetObjectsInGroup", null, In("Name", "Columns"));
        Assert.Equal(new object[] { "C1", "C2", "C3", "C4" }, Out(group, "ObjectName"));
    }

    [Fact]
    public void GetDeckSectionPropertiesReadsOnlyDecks()
    {
        // GetDeck returns 1 for any area section without a deck type, so only Deck60 comes out.
        var decks = Solve("GetDeckSectionProperties");
        Assert.Equal("Deck60", Out(decks, "Name").Single());
        Assert.Equal(0.06, Out(decks, "Thickness").Single());
    }

    [Fact]
    public void BaseReactionsGivesTheSelectedCasesAndCombinations()
    {
        // Two cases give two rows but one Point. BaseReact reports a single reaction location (GX,
        // GY, GZ) for each call.
        var dead = Solve("BaseReactions", null, In("LoadCaseComboName", "Dead"));
        Assert.Equal(new object[] { 420.0 }, Out(dead, "FZ"));
        var both = Solve("BaseReactions", null, In("LoadCaseComboName", "Dead", "1.4D"));
        Assert.Equal(new object[] { "Dead", "1.4D" }, Out(both, "LoadCase"));
        Assert.Equal(new Point3d(3, 3, 0), Out(both, "Point").Single());
    }

    [Fact]
    public void JointOutputGivesEachKindOfJointResult()
    {
        // Each mode is chosen by its menu text. Story Drift needs only the combination, with no
        // joint name.
        var displacements = Solve("JointOutput", null, In("Name", "3"), In("LoadCaseComboName", "Dead"));
        Assert.Equal(new object[] { 0.00021 }, Out(displacements, "U1"));
        var accelerations = Solve("JointOutput", "Joint Accelerations", In("Name", "5"), In("LoadCaseComboName", "Modal"));
        Assert.Equal(new object[] { 0.694 }, Out(accelerations, "U1"));
        var drifts = Solve("JointOutput", "Story Drift", In("LoadCaseComboName", "1.4D"));
        Assert.Equal(new object[] { 0.000084, 0.000056 }, Out(drifts, "Drift"));
    }

    [Fact]
    public void SupportSpringReactionsGivesTheReactionsOfAJoint()
    {
        var reactions = Solve("SupportSpringReactions", null, In("Name", "1"), In("LoadCaseComboName", "1.4D"));
        Assert.Equal(new object[] { 294.0 }, Out(reactions, "F3"));
    }

    [Fact]
    public void ModalParticipatingMassRatiosGivesEachMode()
    {
        var modes = Solve("ModalParticipatingMassRatios", null, In("LoadCaseComboName", "Modal"));
        Assert.Equal(new object[] { 0.42, 0.31, 0.12 }, Out(modes, "Period"));
    }

    [Fact]
    public void FramePierSpandrelLinkForcesGivesEachKindOfForce()
    {
        // B1 gives one M3 value for each of its three result stations under Dead.
        var frame = Solve("FramePierSpandrelLinkForces", null, In("Name", "B1"), In("LoadCaseComboName", "Dead"));
        Assert.Equal(new object[] { -50.0, 34.0, -50.0 }, Out(frame, "M3"));
        var pier = Solve("FramePierSpandrelLinkForces", "Pier Forces", In("LoadCaseComboName", "1.4D"));
        Assert.Equal(new object[] { "Story1", "Story2" }, Out(pier, "StoryName"));
        Assert.Equal(new object[] { "P1", "P1" }, Out(pier, "PierName"));
        var link = Solve("FramePierSpandrelLinkForces", "LinkForces", In("Name", "L1"), In("LoadCaseComboName", "Dead"));
        Assert.Equal(new object[] { -210.0 }, Out(link, "P"));
    }

    [Fact]
    public void TheObsoleteFramePierSpandrelLinkForcesStillSolves()
    {
        // The class name with the OBSOLETE suffix still resolves through Create and solves in
        // Spandrel Forces mode.
        var spandrel = Solve("FramePierSpandrelLinkForces241022_OBSOLETE", "Spandrel Forces", In("LoadCaseComboName", "Dead"));
        Assert.Equal(new object[] { "Story1", "Story2" }, Out(spandrel, "StoryName"));
        Assert.Equal(new object[] { 46.0, 24.0 }, Out(spandrel, "V2"));
    }

    [Fact]
    public void DrawTendonsAddsEachCurvesTendonToTheModel()
    {
        // The curves are drawn in a millimeter document. After the second draw, reading T2 back
        // gives exactly the millimeter points that were drawn.
        RhinoDoc.ActiveDoc.ModelUnitSystem = UnitSystem.Millimeters;
        var curve = new PolylineCurve(new[] { new Point3d(0, 4500, 3400), new Point3d(6000, 4500, 3400) });
        var other = new PolylineCurve(new[] { new Point3d(0, 1000, 3400), new Point3d(6000, 1000, 3400) });
        Solve("DrawTendons", null, In("Curve", curve, other), In("Name", "T2", "T3"));
        var table = running.Model.Tables["Tendon Object Connectivity"];
        Assert.Contains(table.Records, r => r[0] == "T2" && r[8] == "6" && r[17] == "0.6");
        Assert.Contains(table.Records, r => r[0] == "T3" && r[9] == "1");
        // T2 is then drawn again with a lowered end. The record count stays the same, so the
        // earlier T2 was replaced rather than added to, and GetTendons shows a single T2 ending at
        // z 3200.
        int records = table.Records.Count;
        var lowered = new PolylineCurve(new[] { new Point3d(0, 4500, 3400), new Point3d(6000, 4500, 3200) });
        Solve("DrawTendons", null, In("Curve", lowered), In("Name", "T2"));
        Assert.Equal(records, running.Model.Tables["Tendon Object Connectivity"].Records.Count);
        var tendons = Solve("GetTendons");
        var drawn = (PolylineCurve)Out(tendons, "Curve")[Out(tendons, "Name").IndexOf("T2")];
        Assert.Single(Out(tendons, "Name"), "T2");
        Assert.Equal(new[] { new Point3d(0, 4500, 3400), new Point3d(6000, 4500, 3200) }, Enumerable.Range(0, drawn.PointCount).Select(drawn.Point));
    }

    [Fact]
    public void DrawDesignStripsAddsTheStripToTheModel()
    {
        // AddPoints reads one start joint and one end joint per record. Three distinct points
        // therefore need at least two records, and two records after drawing CSA2 twice shows the
        // second draw replaced the first.
        var points = new[] { new Point3d(0, 1, 3.5), new Point3d(3, 1, 3.5), new Point3d(6, 1, 3.5) };
        var curve = new PolylineCurve(points);
        Solve("DrawDesignStrips", null, In("Curve", curve), In("Name", "CSA2"));
        Solve("DrawDesignStrips", null, In("Curve", curve), In("Name", "CSA2"));
        Assert.Equal(2, running.Model.Tables["Strip Object Connectivity"].Records.Count(r => r[0] == "CSA2"));
        var strips = Solve("GetDesignStrips");
        var drawn = (PolylineCurve)Out(strips, "Curve")[Out(strips, "Name").IndexOf("CSA2")];
        Assert.Equal(points, Enumerable.Range(0, drawn.PointCount).Select(drawn.Point));
        // The draw also adds a design overwrite record for the new strip.
        Assert.Contains(running.Model.Tables["Concrete Slab Design Overwrites - Strip Based"].Records, r => r[0] == "CSA2");
    }

    [Fact]
    public void InteractiveDatabaseShowsATableForTheSelectedCases()
    {
        // Only 1.4D is selected for display, and records are filtered by their OutputCase field,
        // so a single Base Reactions record remains.
        var table = Solve("InteractiveDatabase", null, In("TableKey", "Base Reactions"), In("LoadCaseComboName", "1.4D"));
        Assert.Equal(1, Out(table, "NumberRecords").Single());
        Assert.Contains("588", Out(table, "TableData"));
    }

    [Fact]
    public void AssignShellUniformLoadSetsEditsTheAssignmentTable()
    {
        // Ret 0 together with a Roof record shows the edit reached the table through
        // ApplyEditedTables.
        var assign = Solve("AssignShellUniformLoadSets", null, In("UniqueName", "F1"), In("LoadSet", "Roof"));
        Assert.Equal(0, Out(assign, "Ret").Single());
        Assert.Contains(running.Model.Tables["Area Load Assignments - Uniform Load Sets"].Records, r => r[1] == "Roof");
    }

    [Fact]
    public void ShellAnalysisMeshBuildsTheAreasElements()
    {
        var mesh = (Mesh)Out(Solve("ShellAnalysisMesh", null, In("Name", "F1")), "Mesh").Single();
        Assert.Equal(4, mesh.Faces.Count);
        Assert.Equal(16, mesh.Vertices.Count);
    }

    [Fact]
    public void OverrideFrameDesignProcedureSetsItForTheGroup()
    {
        // ItemType 1 makes Columns a group name. Its four frames take procedure 1, and the other
        // two keep the 2 from the file. Convert.ToInt64 makes the types comparable: Json.NET reads
        // file integers as long, but SetDesignProcedure stores an int.
        Solve("OverrideFrameDesignProcedure", null, In("Name", "Columns"), In("MyType", 1), In("ItemType", 1));
        var frames = running.Model.Objects["Frames"];
        Assert.Equal(new[] { 1L, 1L, 1L, 1L, 2L, 2L }, frames.Select(f => Convert.ToInt64(f["DesignProcedure"])));
    }

    [Fact]
    public void ConcreteSlabDesignGivesEachStation()
    {
        // Each station of the strip is one row, and GlobalXY is built from GlobalX and GlobalY.
        var design = Solve("ConcreteSlabDesign", "Display Flexural Design");
        Assert.Equal(new object[] { 0.0, 3.0, 6.0 }, Out(design, "Station"));
        Assert.Equal(new Point3d(3, 3, 0), Out(design, "GlobalXY")[1]);
    }

    [Fact]
    public void ModelValuesAreConvertedIntoAMetricDocumentsUnitsAndBack()
    {
        // Worked values for millimeters. The length factor is UnitScale(Millimeters, Meters) =
        // 0.001 and the force factor is kN/kN = 1. Values are divided by their factor, so joint x
        // 6 m becomes 6000 and Dist 3 m becomes 3000.
        RhinoDoc.ActiveDoc.ModelUnitSystem = UnitSystem.Millimeters;
        Assert.Equal(new Point3d(6000, 0, 3500), Out(Solve("GetJoints"), "Point")[3]);
        // The stress factor is 1/(0.001·0.001) = 1e6, so Fy of 355000 kN/m² reads as 0.355 kN/mm².
        Assert.Equal(0.355, (double)Out(Solve("GetMaterialProperties"), "Fy")[1], 9);
        Assert.Equal(400, (double)Out(Solve("GetPiers", null, In("Name", "P1")), "WidthBot")[0], 9);
        Assert.Equal(600, (double)Out(Solve("GetSpandrels", null, In("Name", "S1")), "DepthLeft")[0], 9);
        Assert.Equal(3000, (double)Out(Solve("GetFrameLoadAssigns", null, In("Name", "B1")), "Dist").Single(), 9);
        var dead = Solve("BaseReactions", null, In("LoadCaseComboName", "Dead"));
        // The moment factor is 1 × 0.001, so −1260 kN·m becomes −1260000 kN·mm.
        Assert.Equal(new object[] { -1260000.0 }, Out(dead, "MY"));
        Assert.Equal(new Point3d(3000, 3000, 0), Out(dead, "Point").Single());
        Assert.Equal(0.001, Utilities.GetConversionFactor(Utilities.Unit.AbsoluteDistance), 12);
        // ConvertTo multiplies by the factor and ConvertFrom divides by it: 6000 × 0.001 = 6, then
        // 6 / 0.001 = 6000.
        double x = 6000;
        Utilities.ConvertToDefaultUnits(ref x, Utilities.Unit.AbsoluteDistance);
        Utilities.ConvertFromDefaultUnits(ref x, Utilities.Unit.AbsoluteDistance);
        Assert.Equal(6000, x, 9);
    }

    [Fact]
    public void ModelValuesAreConvertedIntoAnImperialDocumentsUnits()
    {
        // Worked values for feet. The length factor is 0.3048 and the force factor is kip/kN =
        // 4.4482216152605. So x 6 m becomes about 19.685 ft, FZ 420 kN becomes about 94.42 kip,
        // and MY is divided by both factors.
        RhinoDoc.ActiveDoc.ModelUnitSystem = UnitSystem.Feet;
        var point = (Point3d)Out(Solve("GetJoints"), "Point")[3];
        Assert.Equal(6 / 0.3048, point.X, 9);
        var dead = Solve("BaseReactions", null, In("LoadCaseComboName", "Dead"));
        Assert.Equal(420 / 4.4482216152605, (double)Out(dead, "FZ").Single(), 9);
        Assert.Equal(-1260 / 4.4482216152605 / 0.3048, (double)Out(dead, "MY").Single(), 9);
    }

    [Fact]
    public void APassUsesTheDatabaseUnitsAndPutsThePresentUnitsBack()
    {
        // The present units are set to kip_ft_F first. The pass must switch to the database units
        // and then put kip_ft_F back afterwards. FZ still reads 420 because in a meter document
        // every factor used here is 1.
        running.SapModel.SetPresentUnits(EvteLin.eUnits.kip_ft_F);
        var dead = Solve("BaseReactions", null, In("LoadCaseComboName", "Dead"));
        Assert.Equal(EvteLin.eUnits.kip_ft_F, running.SapModel.GetPresentUnits());
        Assert.Equal(new object[] { 420.0 }, Out(dead, "FZ"));
        // A component whose Run? is false must also leave the present units as they were.
        var idle = Create("GetJoints");
        SetInput(idle, "Run?", false);
        idle.ComputeData();
        Assert.Equal(EvteLin.eUnits.kip_ft_F, running.SapModel.GetPresentUnits());
    }

    [Fact]
    public void AModeSwitchRebuildsTheParameters()
    {
        // Picking a mode rebuilds the inputs and shows the mode as the component's message.
        // Picking AllJoints again removes StoryName.
        var joints = Create("GetJoints");
        PickMode(joints, "OnStory");
        Assert.Equal(new[] { "Run?", "StoryName" }, joints.Params.Input.Select(p => p.Name));
        Assert.Equal("OnStory", joints.Message);
        PickMode(joints, "AllJoints");
        Assert.Equal(new[] { "Run?" }, joints.Params.Input.Select(p => p.Name));
        Assert.Equal(new[] { "Ret", "NumberNames", "Name", "Point", "CSys" }, joints.Params.Output.Select(p => p.Name));
    }

    [Fact]
    public void AnUnknownNameGivesANonzeroRetAndAWarning()
    {
        // Both unknown names give one warning each. The unknown pier returns 1 and no CG at all.
        var joint = Solve("GetJoints", "ByName", In("Name", "99"));
        Assert.NotEqual(0, Out(joint, "Ret").Single());
        Assert.Single(Warnings(joint));
        var pier = Solve("GetPiers", null, In("Name", "P9"));
        Assert.Empty(Out(pier, "CG"));
        Assert.Single(Warnings(pier));
    }
}
