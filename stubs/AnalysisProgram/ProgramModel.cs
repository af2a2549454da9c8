// Stand-in for the running analysis program's model and the parts of it the API hands out, over the model read from the JSON model file.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using EvteLin;
using Newtonsoft.Json.Linq;
using Row = System.Collections.Generic.Dictionary<string, object>;

namespace AnalysisProgram
{
    /// <summary>
    /// The model file: rows of named values for each kind of object ("Joints", "Frames", ...) and for
    /// each kind of result (named as the cAnalysisResults member that reports it), and the database
    /// tables by table key. Values are in the database units named by Units.
    /// </summary>
    public class Model
    {
        public double ApiVersion = 3.0;
        public string Units = "kN_m_C";
        public List<string> LoadCases = new List<string>();
        public List<string> Combos = new List<string>();
        public double[] BaseReactionPoint = { 0, 0, 0 };
        public Dictionary<string, List<Row>> Objects = new Dictionary<string, List<Row>>();
        public Dictionary<string, List<Row>> Results = new Dictionary<string, List<Row>>();
        public Dictionary<string, Table> Tables = new Dictionary<string, Table>();
    }

    /// <summary>A database table: its field keys and its records, one value per field.</summary>
    public class Table
    {
        public int Version = 1;
        public List<string> Fields = new List<string>();
        public List<string[]> Records = new List<string[]>();
    }

    /// <summary>
    /// The open model and each part of it. The parts share member names, so every interface is
    /// implemented explicitly. Object types in groups: 1 point, 2 frame, 3 cable, 4 tendon, 5 area,
    /// 7 link. Only the global coordinate system exists; the program keeps no selection.
    /// </summary>
    class ProgramModel : cSapModel, cPointObj, cFrameObj, cAreaObj, cLinkObj, cCableObj, cTendonObj, cPointElm, cAreaElm,
        cPropArea, cPropMaterial, cPierLabel, cSpandrelLabel, cGroup, cAnalysisResults, cAnalysisResultsSetup, cAnalyze,
        cDatabaseTables, cDesignConcreteSlab, cDesignStrip, cDConcSlabACI318_14, cDesignConcreteShell, cDConcShellEurocode_2_2004,
        cDConcShellACI350_20, cDConcreteShellDesignRequest, cDesignShearWall
    {
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        static readonly List<Row> None = new List<Row>();
        readonly Model m;
        eUnits presentUnits;
        readonly HashSet<string> selectedForOutput = new HashSet<string>();
        HashSet<string> displayedCases, displayedCombos;
        readonly Dictionary<string, List<string[]>> editedTables = new Dictionary<string, List<string[]>>();
        string shellDesignCode = "";
        readonly Dictionary<(string Code, int Item), double> shellPreferences = new Dictionary<(string, int), double>();
        readonly Dictionary<(string Area, int Item), double> shellOverwrites = new Dictionary<(string, int), double>();

        public ProgramModel(Model model)
        {
            m = model;
            presentUnits = DatabaseUnits;
            displayedCases = new HashSet<string>(m.LoadCases);
            displayedCombos = new HashSet<string>(m.Combos);
        }

        eUnits DatabaseUnits => (eUnits)Enum.Parse(typeof(eUnits), m.Units);

        #region Lookups: a missing value reads as 0, "" or false; an unknown name gives 1 and empty outputs
        static string S(Row r, string k) => r.TryGetValue(k, out var v) && v != null ? Convert.ToString(v, Inv) : "";
        static double D(Row r, string k) => r.TryGetValue(k, out var v) && v != null ? Convert.ToDouble(v, Inv) : 0;
        static int I(Row r, string k) => (int)D(r, k);
        static bool B(Row r, string k) => r.TryGetValue(k, out var v) && v is bool b && b;
        static T E<T>(Row r, string k) where T : struct => r.ContainsKey(k) ? (T)Enum.Parse(typeof(T), S(r, k)) : default(T);
        static string[] S(List<Row> rs, string k) => rs.Select(r => S(r, k)).ToArray();
        static double[] D(List<Row> rs, string k) => rs.Select(r => D(r, k)).ToArray();
        static int[] I(List<Row> rs, string k) => rs.Select(r => I(r, k)).ToArray();
        static int Ret(bool ok) => ok ? 0 : 1;

        List<Row> Rows(string kind)
        {
            if (!m.Objects.TryGetValue(kind, out var rows))
                m.Objects[kind] = rows = new List<Row>();
            return rows;
        }

        List<Row> Where(string kind, string key, string value) => Rows(kind).Where(r => S(r, key) == value).ToList();

        Row Find(string kind, string name) => Rows(kind).FirstOrDefault(r => S(r, "Name") == name);

        /// <summary>The named object's row, or an empty row and 1 when there is none.</summary>
        Row Get(string kind, string name, out int ret)
        {
            var row = Find(kind, name);
            ret = Ret(row != null);
            return row ?? new Row();
        }

        bool GroupExists(string group) => Rows("Groups").Any(r => S(r, "Group") == group);

        List<string> Members(string group, int type) =>
            Rows("Groups").Where(r => S(r, "Group") == group && I(r, "ObjectType") == type).Select(r => S(r, "ObjectName")).ToList();

        /// <summary>The objects an eItemType call acts on: the named one, those of the group, or the
        /// selected ones (none); null when the name is unknown.</summary>
        List<string> Targets(string kind, int type, string name, eItemType itemType)
        {
            if (itemType == eItemType.Objects)
                return Find(kind, name) != null ? new List<string> { name } : null;
            if (itemType == eItemType.Group)
                return GroupExists(name) ? Members(name, type) : null;
            return new List<string>();
        }

        /// <summary>The rows of a kind whose key names one of the objects an eItemType call acts on.</summary>
        List<Row> RowsOf(string rowKind, string key, string kind, int type, string name, eItemType itemType, out int ret)
        {
            var targets = Targets(kind, type, name, itemType);
            ret = Ret(targets != null);
            return targets == null ? None : Rows(rowKind).Where(r => targets.Contains(S(r, key))).ToList();
        }

        int Names(string kind, ref int n, ref string[] names)
        {
            names = S(Rows(kind), "Name");
            n = names.Length;
            return 0;
        }

        /// <summary>An unknown name gives 1 and leaves the outputs as the caller passed them.</summary>
        int GroupAssign(string kind, int type, string name, ref int n, ref string[] groups)
        {
            if (Find(kind, name) == null)
                return 1;
            groups = Rows("Groups").Where(r => I(r, "ObjectType") == type && S(r, "ObjectName") == name).Select(r => S(r, "Group")).Distinct().ToArray();
            n = groups.Length;
            return 0;
        }

        int Coord(Row r, string csys, ref double x, ref double y, ref double z)
        {
            bool ok = r != null && csys == "Global";
            r = ok ? r : new Row();
            x = D(r, "X"); y = D(r, "Y"); z = D(r, "Z");
            return Ret(ok);
        }

        bool Selected(Row r) => selectedForOutput.Contains(S(r, "LoadCase"));

        List<Row> Results(string kind) => (m.Results.TryGetValue(kind, out var rows) ? rows : None).Where(Selected).ToList();

        /// <summary>Result rows of the cases and combinations selected for output, for an object, an
        /// element, the objects of a group or the selection (none); 1 when the name is unknown.</summary>
        List<Row> Results(string kind, string name, eItemTypeElm itemType, string objects, int type, out int ret)
        {
            var all = m.Results.TryGetValue(kind, out var rows) ? rows : None;
            var members = itemType == eItemTypeElm.GroupElm ? Members(name, type) : null;
            bool known = itemType == eItemTypeElm.ObjectElm ? Find(objects, name) != null
                : itemType == eItemTypeElm.Element ? all.Any(r => S(r, "Elm") == name)
                : itemType != eItemTypeElm.GroupElm || GroupExists(name);
            ret = Ret(known);
            return all.Where(r => known && Selected(r) && (itemType == eItemTypeElm.ObjectElm ? S(r, "Obj") == name
                : itemType == eItemTypeElm.Element ? S(r, "Elm") == name
                : itemType == eItemTypeElm.GroupElm && members.Contains(S(r, "Obj")))).ToList();
        }

        Table Table(string key, out int ret)
        {
            ret = Ret(m.Tables.TryGetValue(key ?? "", out var table));
            return table ?? new Table { Version = 0 };
        }

        /// <summary>The tables whose records belong to an object of a kind, named in their first field.</summary>
        static readonly Dictionary<string, string> ObjectTables = new Dictionary<string, string>
        {
            ["Tendon Object Connectivity"] = "Tendons", ["Strip Object Connectivity"] = "Strips",
            ["Concrete Slab Design Overwrites - Strip Based"] = "Strips",
        };

        /// <summary>A deleted object's records leave its tables.</summary>
        void RemoveRecords(string kind, ICollection<string> names)
        {
            foreach (var key in ObjectTables.Where(t => t.Value == kind).Select(t => t.Key).Where(m.Tables.ContainsKey))
                m.Tables[key].Records.RemoveAll(r => names.Contains(r[0]));
        }

        /// <summary>A tendon has a point at the joint each of its records names; a strip runs through the joints its records start and end at, each once.</summary>
        void AddPoints(string kind, string name)
        {
            bool tendon = kind == "Tendons";
            var t = Table(tendon ? "Tendon Object Connectivity" : "Strip Object Connectivity", out _);
            var fields = (tendon ? new[] { "Point" } : new[] { "StartPoint", "EndPoint" }).Select(f => t.Fields.IndexOf(f)).ToList();
            var joints = t.Records.Where(r => r[0] == name).SelectMany(r => fields.Select(f => Find("Joints", r[f]))).Where(j => j != null);
            foreach (var j in tendon ? joints.ToList() : joints.Distinct().ToList())
                Rows(tendon ? "TendonPoints" : "StripPoints").Add(tendon ? new Row { ["Tendon"] = name, ["Point"] = j["Name"], ["X"] = j["X"], ["Y"] = j["Y"], ["Z"] = j["Z"] }
                    : new Row { ["Strip"] = name, ["Point"] = j["Name"] });
        }
        #endregion

        #region cSapModel
        cDesignConcreteShell cSapModel.DesignConcreteShell => this;
        cDesignConcreteSlab cSapModel.DesignConcreteSlab => this;
        cDesignShearWall cSapModel.DesignShearWall => this;
        cPointObj cSapModel.PointObj => this;
        cFrameObj cSapModel.FrameObj => this;
        cAreaObj cSapModel.AreaObj => this;
        cLinkObj cSapModel.LinkObj => this;
        cCableObj cSapModel.CableObj => this;
        cTendonObj cSapModel.TendonObj => this;
        cPointElm cSapModel.PointElm => this;
        cAreaElm cSapModel.AreaElm => this;
        cPropArea cSapModel.PropArea => this;
        cPropMaterial cSapModel.PropMaterial => this;
        cPierLabel cSapModel.PierLabel => this;
        cSpandrelLabel cSapModel.SpandrelLabel => this;
        cGroup cSapModel.GroupDef => this;
        cAnalysisResults cSapModel.Results => this;
        cAnalyze cSapModel.Analyze => this;
        cDatabaseTables cSapModel.DatabaseTables => this;
        eUnits cSapModel.GetPresentUnits() => presentUnits;
        /// <summary>
        /// Setting the present units only records them, and every value is still given in the
        /// file's database units. The real program reports and takes values in the present units.
        /// </summary>
        int cSapModel.SetPresentUnits(eUnits Units) { presentUnits = Units; return 0; }
        eUnits cSapModel.GetDatabaseUnits() => DatabaseUnits;
        #endregion

        #region Objects and elements
        /// <summary>Unless MergeOff, a joint at the place of one with the same merge number (0 when the file gives none) is that joint.</summary>
        int cPointObj.AddCartesian(double X, double Y, double Z, ref string Name, string UserName, string CSys, bool MergeOff, int MergeNumber)
        {
            if (CSys != "Global")
                return 1;
            var joints = Rows("Joints");
            var at = MergeOff ? null : joints.FirstOrDefault(j => I(j, "MergeNumber") == MergeNumber && new[] { D(j, "X") - X, D(j, "Y") - Y, D(j, "Z") - Z }.All(d => Math.Abs(d) < 1e-9));
            if (at != null)
            {
                Name = S(at, "Name");
                return 0;
            }
            Name = !string.IsNullOrEmpty(UserName) && Find("Joints", UserName) == null ? UserName
                : Enumerable.Range(1, joints.Count + 1).Select(i => i.ToString()).First(n => Find("Joints", n) == null);
            var story = Rows("Stories").FirstOrDefault(s => Math.Abs(D(s, "Elevation") - Z) < 1e-9);
            joints.Add(new Row { ["Name"] = Name, ["X"] = X, ["Y"] = Y, ["Z"] = Z, ["Story"] = story == null ? "" : S(story, "Name"), ["MergeNumber"] = MergeNumber });
            return 0;
        }

        int cPointObj.GetAllPoints(ref int NumberNames, ref string[] MyName, ref double[] X, ref double[] Y, ref double[] Z, string CSys)
        {
            var r = CSys == "Global" ? Rows("Joints") : None;
            NumberNames = r.Count; MyName = S(r, "Name"); X = D(r, "X"); Y = D(r, "Y"); Z = D(r, "Z");
            return Ret(CSys == "Global");
        }

        int cPointObj.GetCoordCartesian(string Name, ref double X, ref double Y, ref double Z, string CSys) => Coord(Find("Joints", Name), CSys, ref X, ref Y, ref Z);
        int cPointObj.GetGroupAssign(string Name, ref int NumberGroups, ref string[] Groups) => GroupAssign("Joints", 1, Name, ref NumberGroups, ref Groups);
        int cPointObj.GetNameList(ref int NumberNames, ref string[] MyName) => Names("Joints", ref NumberNames, ref MyName);

        int cPointObj.GetNameListOnStory(string StoryName, ref int NumberNames, ref string[] MyName)
        {
            bool known = Find("Stories", StoryName) != null;
            MyName = known ? S(Where("Joints", "Story", StoryName), "Name") : new string[0];
            NumberNames = MyName.Length;
            return Ret(known);
        }

        int cFrameObj.GetGroupAssign(string Name, ref int NumberGroups, ref string[] Groups) => GroupAssign("Frames", 2, Name, ref NumberGroups, ref Groups);

        int cFrameObj.GetLoadDistributed(string Name, ref int NumberItems, ref string[] FrameName, ref string[] LoadPat, ref int[] MyType, ref string[] CSys, ref int[] Dir, ref double[] RelDist1, ref double[] RelDist2, ref double[] Dist1, ref double[] Dist2, ref double[] Val1, ref double[] Val2, eItemType ItemType)
        {
            var r = RowsOf("FrameDistributedLoads", "Frame", "Frames", 2, Name, ItemType, out int ret);
            NumberItems = r.Count; FrameName = S(r, "Frame"); LoadPat = S(r, "LoadPat"); MyType = I(r, "MyType"); CSys = S(r, "CSys"); Dir = I(r, "Dir");
            RelDist1 = D(r, "RelDist1"); RelDist2 = D(r, "RelDist2"); Dist1 = D(r, "Dist1"); Dist2 = D(r, "Dist2"); Val1 = D(r, "Val1"); Val2 = D(r, "Val2");
            return ret;
        }

        int cFrameObj.GetLoadPoint(string Name, ref int NumberItems, ref string[] FrameName, ref string[] LoadPat, ref int[] MyType, ref string[] CSys, ref int[] Dir, ref double[] RelDist, ref double[] Dist, ref double[] Val, eItemType ItemType)
        {
            var r = RowsOf("FramePointLoads", "Frame", "Frames", 2, Name, ItemType, out int ret);
            NumberItems = r.Count; FrameName = S(r, "Frame"); LoadPat = S(r, "LoadPat"); MyType = I(r, "MyType"); CSys = S(r, "CSys"); Dir = I(r, "Dir");
            RelDist = D(r, "RelDist"); Dist = D(r, "Dist"); Val = D(r, "Val");
            return ret;
        }

        int cFrameObj.GetLoadTemperature(string Name, ref int NumberItems, ref string[] FrameName, ref string[] LoadPat, ref int[] MyType, ref double[] Val, ref string[] PatternName, eItemType ItemType)
        {
            var r = RowsOf("FrameTemperatureLoads", "Frame", "Frames", 2, Name, ItemType, out int ret);
            NumberItems = r.Count; FrameName = S(r, "Frame"); LoadPat = S(r, "LoadPat"); MyType = I(r, "MyType"); Val = D(r, "Val"); PatternName = S(r, "PatternName");
            return ret;
        }

        int cFrameObj.SetDesignProcedure(string Name, int MyType, eItemType ItemType)
        {
            var frames = RowsOf("Frames", "Name", "Frames", 2, Name, ItemType, out int ret);
            frames.ForEach(f => f["DesignProcedure"] = MyType);
            return ret;
        }

        int cAreaObj.GetElm(string Name, ref int NumberElms, ref string[] Elm)
        {
            bool known = Find("Areas", Name) != null;
            Elm = known ? S(Where("AreaElements", "Area", Name), "Name") : new string[0];
            NumberElms = Elm.Length;
            return Ret(known);
        }

        int cAreaObj.GetGroupAssign(string Name, ref int NumberGroups, ref string[] Groups) => GroupAssign("Areas", 5, Name, ref NumberGroups, ref Groups);
        int cLinkObj.GetGroupAssign(string Name, ref int NumberGroups, ref string[] Groups) => GroupAssign("Links", 7, Name, ref NumberGroups, ref Groups);
        int cCableObj.GetGroupAssign(string Name, ref int NumberGroups, ref string[] Groups) => GroupAssign("Cables", 3, Name, ref NumberGroups, ref Groups);
        int cTendonObj.GetGroupAssign(string Name, ref int NumberGroups, ref string[] Groups) => GroupAssign("Tendons", 4, Name, ref NumberGroups, ref Groups);
        int cTendonObj.GetNameList(ref int NumberNames, ref string[] MyName) => Names("Tendons", ref NumberNames, ref MyName);

        int cTendonObj.Delete(string Name, eItemType ItemType)
        {
            var tendons = Targets("Tendons", 4, Name, ItemType);
            if (tendons == null)
                return 1;
            Rows("Tendons").RemoveAll(r => tendons.Contains(S(r, "Name")));
            Rows("TendonPoints").RemoveAll(r => tendons.Contains(S(r, "Tendon")));
            Rows("Groups").RemoveAll(r => I(r, "ObjectType") == 4 && tendons.Contains(S(r, "ObjectName")));
            RemoveRecords("Tendons", tendons);
            return 0;
        }

        int cTendonObj.GetDrawingPoint(string Name, ref int NumberPoints, ref string[] PointName, ref string[] Story, ref double[] X, ref double[] Y, ref double[] Z, eItemType ItemType)
        {
            var r = RowsOf("TendonPoints", "Tendon", "Tendons", 4, Name, ItemType, out int ret);
            NumberPoints = r.Count; PointName = S(r, "Point"); Story = S(r, "Story"); X = D(r, "X"); Y = D(r, "Y"); Z = D(r, "Z");
            return ret;
        }

        /// <summary>The point elements are the joints and those the mesh adds.</summary>
        int cPointElm.GetCoordCartesian(string Name, ref double X, ref double Y, ref double Z, string CSys) =>
            Coord(Find("PointElements", Name) ?? Find("Joints", Name), CSys, ref X, ref Y, ref Z);

        int cAreaElm.GetPoints(string Name, ref int NumberPoints, ref string[] Point)
        {
            var e = Get("AreaElements", Name, out int ret);
            Point = e.TryGetValue("Points", out var p) ? ((JArray)p).Select(t => (string)t).ToArray() : new string[0];
            NumberPoints = Point.Length;
            return ret;
        }

        int cGroup.GetAssignments(string Name, ref int NumberItems, ref int[] ObjectType, ref string[] ObjectName)
        {
            var r = Where("Groups", "Group", Name);
            NumberItems = r.Count; ObjectType = I(r, "ObjectType"); ObjectName = S(r, "ObjectName");
            return Ret(r.Count > 0);
        }
        #endregion

        #region Properties, piers and spandrels
        int cPropArea.GetNameList(ref int NumberNames, ref string[] MyName) => Names("AreaProps", ref NumberNames, ref MyName);

        /// <summary>Only a deck section has a deck type; any other area section gives 1.</summary>
        int cPropArea.GetDeck(string Name, ref eDeckType DeckType, ref eShellType ShellType, ref string MatProp, ref double Thickness, ref int Color, ref string Notes, ref string GUID)
        {
            var p = Get("AreaProps", Name, out _);
            p = p.ContainsKey("DeckType") ? p : new Row();
            DeckType = E<eDeckType>(p, "DeckType"); ShellType = E<eShellType>(p, "ShellType"); MatProp = S(p, "MatProp"); Thickness = D(p, "Thickness");
            Color = I(p, "Color"); Notes = S(p, "Notes"); GUID = S(p, "GUID");
            return Ret(p.Count > 0);
        }

        int cPropMaterial.GetNameList(ref int NumberNames, ref string[] MyName) => Names("Materials", ref NumberNames, ref MyName);

        int cPropMaterial.GetMaterial(string Name, ref eMatType MatType, ref int Color, ref string Notes, ref string GUID)
        {
            var p = Get("Materials", Name, out int ret);
            MatType = E<eMatType>(p, "MatType"); Color = I(p, "Color"); Notes = S(p, "Notes"); GUID = S(p, "GUID");
            return ret;
        }

        /// <summary>The data do not vary with temperature; G follows from E and U.</summary>
        int cPropMaterial.GetMPIsotropic(string Name, ref double E, ref double U, ref double A, ref double G, double Temp)
        {
            var p = Get("Materials", Name, out int ret);
            E = D(p, "E"); U = D(p, "U"); A = D(p, "A"); G = E / (2 * (1 + U));
            return ret;
        }

        int cPropMaterial.GetWeightAndMass(string Name, ref double W, ref double M, double Temp)
        {
            var p = Get("Materials", Name, out int ret);
            W = D(p, "W"); M = D(p, "M");
            return ret;
        }

        /// <summary>The material's row when it is of the type asked for, else an empty row and 1.</summary>
        Row Material(string name, eMatType type, out int ret)
        {
            var p = Get("Materials", name, out ret);
            ret = Ret(ret == 0 && E<eMatType>(p, "MatType") == type);
            return ret == 0 ? p : new Row();
        }

        int cPropMaterial.GetOConcrete_1(string Name, ref double Fc, ref bool IsLightweight, ref double FcsFactor, ref int SSType, ref int SSHysType, ref double StrainAtFc, ref double StrainUltimate, ref double FinalSlope, ref double FrictionAngle, ref double DilatationalAngle, double Temp)
        {
            var p = Material(Name, eMatType.Concrete, out int ret);
            Fc = D(p, "Fc"); IsLightweight = B(p, "IsLightweight"); FcsFactor = D(p, "FcsFactor"); SSType = I(p, "SSType"); SSHysType = I(p, "SSHysType");
            StrainAtFc = D(p, "StrainAtFc"); StrainUltimate = D(p, "StrainUltimate"); FinalSlope = D(p, "FinalSlope"); FrictionAngle = D(p, "FrictionAngle"); DilatationalAngle = D(p, "DilatationalAngle");
            return ret;
        }

        int cPropMaterial.GetORebar_1(string Name, ref double Fy, ref double Fu, ref double EFy, ref double EFu, ref int SSType, ref int SSHysType, ref double StrainAtHardening, ref double StrainUltimate, ref double FinalSlope, ref bool UseCaltransSSDefaults, double Temp)
        {
            var p = Material(Name, eMatType.Rebar, out int ret);
            Fy = D(p, "Fy"); Fu = D(p, "Fu"); EFy = D(p, "EFy"); EFu = D(p, "EFu"); SSType = I(p, "SSType"); SSHysType = I(p, "SSHysType");
            StrainAtHardening = D(p, "StrainAtHardening"); StrainUltimate = D(p, "StrainUltimate"); FinalSlope = D(p, "FinalSlope"); UseCaltransSSDefaults = B(p, "UseCaltransSSDefaults");
            return ret;
        }

        int cPropMaterial.GetOSteel_1(string Name, ref double Fy, ref double Fu, ref double EFy, ref double EFu, ref int SSType, ref int SSHysType, ref double StrainAtHardening, ref double StrainAtMaxStress, ref double StrainAtRupture, ref double FinalSlope, double Temp)
        {
            var p = Material(Name, eMatType.Steel, out int ret);
            Fy = D(p, "Fy"); Fu = D(p, "Fu"); EFy = D(p, "EFy"); EFu = D(p, "EFu"); SSType = I(p, "SSType"); SSHysType = I(p, "SSHysType");
            StrainAtHardening = D(p, "StrainAtHardening"); StrainAtMaxStress = D(p, "StrainAtMaxStress"); StrainAtRupture = D(p, "StrainAtRupture"); FinalSlope = D(p, "FinalSlope");
            return ret;
        }

        int cPropMaterial.GetOTendon_1(string Name, ref double Fy, ref double Fu, ref int SSType, ref int SSHysType, ref double FinalSlope, double Temp)
        {
            var p = Material(Name, eMatType.Tendon, out int ret);
            Fy = D(p, "Fy"); Fu = D(p, "Fu"); SSType = I(p, "SSType"); SSHysType = I(p, "SSHysType"); FinalSlope = D(p, "FinalSlope");
            return ret;
        }

        int cPierLabel.GetSectionProperties(string Name, ref int NumberStories, ref string[] StoryName, ref double[] AxisAngle, ref int[] NumAreaObjs, ref int[] NumLineObjs, ref double[] WidthBot, ref double[] ThicknessBot, ref double[] WidthTop, ref double[] ThicknessTop, ref string[] MatProp, ref double[] XI, ref double[] YI, ref double[] ZI, ref double[] XJ, ref double[] YJ, ref double[] ZJ)
        {
            var r = Where("PierSections", "Pier", Name);
            NumberStories = r.Count; StoryName = S(r, "StoryName"); AxisAngle = D(r, "AxisAngle"); NumAreaObjs = I(r, "NumAreaObjs"); NumLineObjs = I(r, "NumLineObjs");
            WidthBot = D(r, "WidthBot"); ThicknessBot = D(r, "ThicknessBot"); WidthTop = D(r, "WidthTop"); ThicknessTop = D(r, "ThicknessTop"); MatProp = S(r, "MatProp");
            XI = D(r, "XI"); YI = D(r, "YI"); ZI = D(r, "ZI"); XJ = D(r, "XJ"); YJ = D(r, "YJ"); ZJ = D(r, "ZJ");
            return Ret(r.Count > 0);
        }

        int cSpandrelLabel.GetSectionProperties(string Name, ref int NumberStories, ref string[] StoryName, ref int[] NumAreaObjs, ref int[] NumLineObjs, ref double[] Length, ref double[] DepthLeft, ref double[] ThickLeft, ref double[] DepthRight, ref double[] ThickRight, ref string[] MatProp, ref double[] X1, ref double[] Y1, ref double[] Z1, ref double[] X2, ref double[] Y2, ref double[] Z2)
        {
            var r = Where("SpandrelSections", "Spandrel", Name);
            NumberStories = r.Count; StoryName = S(r, "StoryName"); NumAreaObjs = I(r, "NumAreaObjs"); NumLineObjs = I(r, "NumLineObjs"); Length = D(r, "Length");
            DepthLeft = D(r, "DepthLeft"); ThickLeft = D(r, "ThickLeft"); DepthRight = D(r, "DepthRight"); ThickRight = D(r, "ThickRight"); MatProp = S(r, "MatProp");
            X1 = D(r, "X1"); Y1 = D(r, "Y1"); Z1 = D(r, "Z1"); X2 = D(r, "X2"); Y2 = D(r, "Y2"); Z2 = D(r, "Z2");
            return Ret(r.Count > 0);
        }
        #endregion

        #region Analysis and results: the results are those the file gives; nothing is analysed here
        int cAnalyze.CreateAnalysisModel() => 0;

        cAnalysisResultsSetup cAnalysisResults.Setup => this;

        int cAnalysisResultsSetup.DeselectAllCasesAndCombosForOutput() { selectedForOutput.Clear(); return 0; }
        int cAnalysisResultsSetup.SetCaseSelectedForOutput(string Name, bool Selected) => SelectForOutput(m.LoadCases, Name, Selected);
        int cAnalysisResultsSetup.SetComboSelectedForOutput(string Name, bool Selected) => SelectForOutput(m.Combos, Name, Selected);

        int SelectForOutput(List<string> names, string name, bool selected)
        {
            if (!names.Contains(name))
                return 1;
            if (selected)
                selectedForOutput.Add(name);
            else
                selectedForOutput.Remove(name);
            return 0;
        }

        int cAnalysisResults.BaseReact(ref int NumberResults, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] FX, ref double[] FY, ref double[] FZ, ref double[] MX, ref double[] MY, ref double[] MZ, ref double GX, ref double GY, ref double GZ)
        {
            var r = Results("BaseReact");
            NumberResults = r.Count; LoadCase = S(r, "LoadCase"); StepType = S(r, "StepType"); StepNum = D(r, "StepNum");
            FX = D(r, "FX"); FY = D(r, "FY"); FZ = D(r, "FZ"); MX = D(r, "MX"); MY = D(r, "MY"); MZ = D(r, "MZ");
            GX = m.BaseReactionPoint[0]; GY = m.BaseReactionPoint[1]; GZ = m.BaseReactionPoint[2];
            return 0;
        }

        int cAnalysisResults.FrameForce(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref double[] ObjSta, ref string[] Elm, ref double[] ElmSta, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] P, ref double[] V2, ref double[] V3, ref double[] T, ref double[] M2, ref double[] M3)
        {
            var r = Results("FrameForce", Name, ItemTypeElm, "Frames", 2, out int ret);
            NumberResults = r.Count; Obj = S(r, "Obj"); ObjSta = D(r, "ObjSta"); Elm = S(r, "Elm"); ElmSta = D(r, "ElmSta");
            LoadCase = S(r, "LoadCase"); StepType = S(r, "StepType"); StepNum = D(r, "StepNum");
            P = D(r, "P"); V2 = D(r, "V2"); V3 = D(r, "V3"); T = D(r, "T"); M2 = D(r, "M2"); M3 = D(r, "M3");
            return ret;
        }

        int cAnalysisResults.FrameJointForce(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref string[] Elm, ref string[] PointElm, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] F1, ref double[] F2, ref double[] F3, ref double[] M1, ref double[] M2, ref double[] M3) =>
            PointForces("FrameJointForce", "Frames", 2, new[] { "F1", "F2", "F3", "M1", "M2", "M3" }, Name, ItemTypeElm, ref NumberResults, ref Obj, ref Elm, ref PointElm, ref LoadCase, ref StepType, ref StepNum, ref F1, ref F2, ref F3, ref M1, ref M2, ref M3);

        int cAnalysisResults.LinkForce(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref string[] Elm, ref string[] PointElm, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] P, ref double[] V2, ref double[] V3, ref double[] T, ref double[] M2, ref double[] M3) =>
            PointForces("LinkForce", "Links", 7, new[] { "P", "V2", "V3", "T", "M2", "M3" }, Name, ItemTypeElm, ref NumberResults, ref Obj, ref Elm, ref PointElm, ref LoadCase, ref StepType, ref StepNum, ref P, ref V2, ref V3, ref T, ref M2, ref M3);

        int PointForces(string kind, string objects, int type, string[] k, string name, eItemTypeElm itemType, ref int n, ref string[] obj, ref string[] elm, ref string[] pointElm, ref string[] loadCase, ref string[] stepType, ref double[] stepNum, ref double[] v1, ref double[] v2, ref double[] v3, ref double[] v4, ref double[] v5, ref double[] v6)
        {
            var r = Results(kind, name, itemType, objects, type, out int ret);
            n = r.Count; obj = S(r, "Obj"); elm = S(r, "Elm"); pointElm = S(r, "PointElm"); loadCase = S(r, "LoadCase"); stepType = S(r, "StepType"); stepNum = D(r, "StepNum");
            v1 = D(r, k[0]); v2 = D(r, k[1]); v3 = D(r, k[2]); v4 = D(r, k[3]); v5 = D(r, k[4]); v6 = D(r, k[5]);
            return ret;
        }

        int cAnalysisResults.JointAcc(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref string[] Elm, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] U1, ref double[] U2, ref double[] U3, ref double[] R1, ref double[] R2, ref double[] R3) =>
            Joints("JointAcc", Displacements, Name, ItemTypeElm, ref NumberResults, ref Obj, ref Elm, ref LoadCase, ref StepType, ref StepNum, ref U1, ref U2, ref U3, ref R1, ref R2, ref R3);

        int cAnalysisResults.JointDispl(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref string[] Elm, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] U1, ref double[] U2, ref double[] U3, ref double[] R1, ref double[] R2, ref double[] R3) =>
            Joints("JointDispl", Displacements, Name, ItemTypeElm, ref NumberResults, ref Obj, ref Elm, ref LoadCase, ref StepType, ref StepNum, ref U1, ref U2, ref U3, ref R1, ref R2, ref R3);

        int cAnalysisResults.JointReact(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref string[] Elm, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] F1, ref double[] F2, ref double[] F3, ref double[] M1, ref double[] M2, ref double[] M3) =>
            Joints("JointReact", new[] { "F1", "F2", "F3", "M1", "M2", "M3" }, Name, ItemTypeElm, ref NumberResults, ref Obj, ref Elm, ref LoadCase, ref StepType, ref StepNum, ref F1, ref F2, ref F3, ref M1, ref M2, ref M3);

        int cAnalysisResults.JointVel(string Name, eItemTypeElm ItemTypeElm, ref int NumberResults, ref string[] Obj, ref string[] Elm, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] U1, ref double[] U2, ref double[] U3, ref double[] R1, ref double[] R2, ref double[] R3) =>
            Joints("JointVel", Displacements, Name, ItemTypeElm, ref NumberResults, ref Obj, ref Elm, ref LoadCase, ref StepType, ref StepNum, ref U1, ref U2, ref U3, ref R1, ref R2, ref R3);

        static readonly string[] Displacements = { "U1", "U2", "U3", "R1", "R2", "R3" };

        int Joints(string kind, string[] k, string name, eItemTypeElm itemType, ref int n, ref string[] obj, ref string[] elm, ref string[] loadCase, ref string[] stepType, ref double[] stepNum, ref double[] v1, ref double[] v2, ref double[] v3, ref double[] v4, ref double[] v5, ref double[] v6)
        {
            var r = Results(kind, name, itemType, "Joints", 1, out int ret);
            n = r.Count; obj = S(r, "Obj"); elm = S(r, "Elm"); loadCase = S(r, "LoadCase"); stepType = S(r, "StepType"); stepNum = D(r, "StepNum");
            v1 = D(r, k[0]); v2 = D(r, k[1]); v3 = D(r, k[2]); v4 = D(r, k[3]); v5 = D(r, k[4]); v6 = D(r, k[5]);
            return ret;
        }

        int cAnalysisResults.ModalParticipatingMassRatios(ref int NumberResults, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref double[] Period, ref double[] UX, ref double[] UY, ref double[] UZ, ref double[] SumUX, ref double[] SumUY, ref double[] SumUZ, ref double[] RX, ref double[] RY, ref double[] RZ, ref double[] SumRX, ref double[] SumRY, ref double[] SumRZ)
        {
            var r = Results("ModalParticipatingMassRatios");
            NumberResults = r.Count; LoadCase = S(r, "LoadCase"); StepType = S(r, "StepType"); StepNum = D(r, "StepNum"); Period = D(r, "Period");
            UX = D(r, "UX"); UY = D(r, "UY"); UZ = D(r, "UZ"); SumUX = D(r, "SumUX"); SumUY = D(r, "SumUY"); SumUZ = D(r, "SumUZ");
            RX = D(r, "RX"); RY = D(r, "RY"); RZ = D(r, "RZ"); SumRX = D(r, "SumRX"); SumRY = D(r, "SumRY"); SumRZ = D(r, "SumRZ");
            return 0;
        }

        int cAnalysisResults.PierForce(ref int NumberResults, ref string[] StoryName, ref string[] PierName, ref string[] LoadCase, ref string[] Location, ref double[] P, ref double[] V2, ref double[] V3, ref double[] T, ref double[] M2, ref double[] M3) =>
            WallForces("PierForce", "PierName", ref NumberResults, ref StoryName, ref PierName, ref LoadCase, ref Location, ref P, ref V2, ref V3, ref T, ref M2, ref M3);

        int cAnalysisResults.SpandrelForce(ref int NumberResults, ref string[] StoryName, ref string[] SpandrelName, ref string[] LoadCase, ref string[] Location, ref double[] P, ref double[] V2, ref double[] V3, ref double[] T, ref double[] M2, ref double[] M3) =>
            WallForces("SpandrelForce", "SpandrelName", ref NumberResults, ref StoryName, ref SpandrelName, ref LoadCase, ref Location, ref P, ref V2, ref V3, ref T, ref M2, ref M3);

        int WallForces(string kind, string nameKey, ref int n, ref string[] storyName, ref string[] name, ref string[] loadCase, ref string[] location, ref double[] p, ref double[] v2, ref double[] v3, ref double[] t, ref double[] m2, ref double[] m3)
        {
            var r = Results(kind);
            n = r.Count; storyName = S(r, "StoryName"); name = S(r, nameKey); loadCase = S(r, "LoadCase"); location = S(r, "Location");
            p = D(r, "P"); v2 = D(r, "V2"); v3 = D(r, "V3"); t = D(r, "T"); m2 = D(r, "M2"); m3 = D(r, "M3");
            return 0;
        }

        int cAnalysisResults.StoryDrifts(ref int NumberResults, ref string[] Story, ref string[] LoadCase, ref string[] StepType, ref double[] StepNum, ref string[] Direction, ref double[] Drift, ref string[] Label, ref double[] X, ref double[] Y, ref double[] Z)
        {
            var r = Results("StoryDrifts");
            NumberResults = r.Count; Story = S(r, "Story"); LoadCase = S(r, "LoadCase"); StepType = S(r, "StepType"); StepNum = D(r, "StepNum");
            Direction = S(r, "Direction"); Drift = D(r, "Drift"); Label = S(r, "Label"); X = D(r, "X"); Y = D(r, "Y"); Z = D(r, "Z");
            return 0;
        }
        #endregion

        #region Slab design and design strips: nothing is designed here; the results and preferences are those the file gives
        cDesignStrip cDesignConcreteSlab.DesignStrip => this;
        cDConcSlabACI318_14 cDesignConcreteSlab.ACI318_14 => this;
        int cDesignConcreteSlab.StartSlabDesign() => 0;

        /// <summary>The row of the item asked for, or an empty row.</summary>
        Row Preference(string kind, int item) => Rows(kind).FirstOrDefault(r => I(r, "Item") == item) ?? new Row();

        int cDConcSlabACI318_14.GetPreference(int Item, ref string textValue, ref double numericValue)
        {
            var p = Preference("SlabDesignPreferences", Item);
            textValue = S(p, "TextValue"); numericValue = D(p, "NumericValue");
            return Ret(p.Count > 0);
        }

        int cDesignConcreteSlab.GetFlexureAndShear(ref string[] StoryName, ref string[] DesignStripName, ref double[] Station, ref double[] ConcWidth, ref string[] FTopCombo, ref double[] FTopMoment, ref double[] FTopArea, ref double[] FTopAMin, ref string[] FBotCombo, ref double[] FBotMoment, ref double[] FBotArea, ref double[] FBotAMin, ref double[] AxialForce, ref string[] VCombo, ref double[] VForce, ref double[] VArea, ref string[] Status, ref double[] GlobalX, ref double[] GlobalY, ref string[] Layer)
        {
            var r = Rows("SlabDesign");
            StoryName = S(r, "StoryName"); DesignStripName = S(r, "DesignStripName"); Station = D(r, "Station"); ConcWidth = D(r, "ConcWidth");
            FTopCombo = S(r, "FTopCombo"); FTopMoment = D(r, "FTopMoment"); FTopArea = D(r, "FTopArea"); FTopAMin = D(r, "FTopAMin");
            FBotCombo = S(r, "FBotCombo"); FBotMoment = D(r, "FBotMoment"); FBotArea = D(r, "FBotArea"); FBotAMin = D(r, "FBotAMin");
            AxialForce = D(r, "AxialForce"); VCombo = S(r, "VCombo"); VForce = D(r, "VForce"); VArea = D(r, "VArea"); Status = S(r, "Status");
            GlobalX = D(r, "GlobalX"); GlobalY = D(r, "GlobalY"); Layer = S(r, "Layer");
            return 0;
        }

        int cDesignConcreteSlab.GetSummaryResultsFlexureAndShear(ref string[] StoryName, ref string[] DesignStripName, ref string[] SpanID, ref string[] Location, ref string[] FTopCombo, ref double[] FTopMoment, ref double[] FTopArea, ref string[] FBotCombo, ref double[] FBotMoment, ref double[] FBotArea, ref string[] VCombo, ref double[] VForce, ref double[] VArea, ref string[] Status, ref string[] Layer)
        {
            var r = Rows("SlabDesignSummary");
            StoryName = S(r, "StoryName"); DesignStripName = S(r, "DesignStripName"); SpanID = S(r, "SpanID"); Location = S(r, "Location");
            FTopCombo = S(r, "FTopCombo"); FTopMoment = D(r, "FTopMoment"); FTopArea = D(r, "FTopArea"); FBotCombo = S(r, "FBotCombo"); FBotMoment = D(r, "FBotMoment"); FBotArea = D(r, "FBotArea");
            VCombo = S(r, "VCombo"); VForce = D(r, "VForce"); VArea = D(r, "VArea"); Status = S(r, "Status"); Layer = S(r, "Layer");
            return 0;
        }

        int cDesignConcreteSlab.GetSummaryResultsSpanDefinition(ref string[] StoryName, ref string[] DesignStripName, ref string[] SpanID, ref double[] SpanLength, ref double[] StartDist, ref double[] EndDist, ref double[] GlobalX1, ref double[] GlobalY1, ref double[] GlobalX2, ref double[] GlobalY2)
        {
            var r = Rows("SlabDesignSpans");
            StoryName = S(r, "StoryName"); DesignStripName = S(r, "DesignStripName"); SpanID = S(r, "SpanID"); SpanLength = D(r, "SpanLength"); StartDist = D(r, "StartDist"); EndDist = D(r, "EndDist");
            GlobalX1 = D(r, "GlobalX1"); GlobalY1 = D(r, "GlobalY1"); GlobalX2 = D(r, "GlobalX2"); GlobalY2 = D(r, "GlobalY2");
            return 0;
        }

        int cDesignStrip.GetNameList(ref int NumberNames, ref string[] MyName) => Names("Strips", ref NumberNames, ref MyName);

        int cDesignStrip.ChangeName(string Name, string NewName)
        {
            var s = Find("Strips", Name);
            if (s == null || Find("Strips", NewName) != null)
                return 1;
            s["Name"] = NewName;
            Where("StripPoints", "Strip", Name).ForEach(p => p["Strip"] = NewName);
            return 0;
        }

        int cDesignStrip.GetGUID(string Name, ref string GUID)
        {
            GUID = S(Get("Strips", Name, out int ret), "GUID");
            return ret;
        }

        int cDesignStrip.SetGUID(string Name, string GUID)
        {
            var s = Find("Strips", Name);
            if (s != null)
                s["GUID"] = GUID;
            return Ret(s != null);
        }

        int cDesignStrip.Delete(string Name)
        {
            if (Find("Strips", Name) == null)
                return 1;
            Rows("Strips").RemoveAll(r => S(r, "Name") == Name);
            Rows("StripPoints").RemoveAll(r => S(r, "Strip") == Name);
            RemoveRecords("Strips", new[] { Name });
            return 0;
        }

        /// <summary>A strip runs through joints; their coordinates are read from the joints.</summary>
        int cDesignStrip.GetDesignStrip_1(string Name, ref int DesignType, ref string[] Point, ref double[] GlobalX, ref double[] GlobalY, ref double[] GlobalZ, ref double[] WBLeft, ref double[] WBRight, ref double[] WALeft, ref double[] WARight, ref bool[] AutoWiden)
        {
            var s = Get("Strips", Name, out int ret);
            var r = ret == 0 ? Where("StripPoints", "Strip", Name) : None;
            var at = r.Select(p => Find("Joints", S(p, "Point")) ?? new Row()).ToList();
            DesignType = I(s, "DesignType"); Point = S(r, "Point"); GlobalX = D(at, "X"); GlobalY = D(at, "Y"); GlobalZ = D(at, "Z");
            WBLeft = D(r, "WBLeft"); WBRight = D(r, "WBRight"); WALeft = D(r, "WALeft"); WARight = D(r, "WARight"); AutoWiden = r.Select(p => B(p, "AutoWiden")).ToArray();
            return ret;
        }

        int cDesignStrip.GetDesignStrip(string Name, ref string[] Point, ref double[] GlobalX, ref double[] GlobalY, ref double[] GlobalZ, ref double[] WBLeft, ref double[] WBRight, ref double[] WALeft, ref double[] WARight, ref bool[] AutoWiden)
        {
            int designType = 0;
            return ((cDesignStrip)this).GetDesignStrip_1(Name, ref designType, ref Point, ref GlobalX, ref GlobalY, ref GlobalZ, ref WBLeft, ref WBRight, ref WALeft, ref WARight, ref AutoWiden);
        }
        #endregion

        #region Shell design and shear wall design: nothing is designed here; the results and rebar preferences are those the file gives, the rest what was set
        cDConcShellEurocode_2_2004 cDesignConcreteShell.Eurocode_2_2004 => this;
        cDConcShellACI350_20 cDesignConcreteShell.ACI350_20 => this;
        cDConcreteShellDesignRequest cDesignConcreteShell.DesignRequest => this;
        int cDesignConcreteShell.GetCode(ref string CodeName) { CodeName = shellDesignCode; return 0; }
        int cDesignConcreteShell.SetCode(string CodeName) { shellDesignCode = CodeName; return 0; }
        int cDesignConcreteShell.StartDesign() => 0;
        /// <summary>
        /// Overwrites stored by SetOverwrite survive this call. The real program resets them to
        /// their defaults.
        /// </summary>
        int cDesignConcreteShell.ResetOverwrites() => 0;
        int cDesignConcreteShell.DeleteResults() => 0;

        /// <summary>A preference never set gives 1 and 0.</summary>
        int cDConcShellEurocode_2_2004.GetPreference(int Item, ref double Value) => Ret(shellPreferences.TryGetValue(("Eurocode_2_2004", Item), out Value));
        int cDConcShellEurocode_2_2004.SetPreference(int Item, double Value) { shellPreferences[("Eurocode_2_2004", Item)] = Value; return 0; }
        int cDConcShellACI350_20.GetPreference(int Item, ref double Value) => Ret(shellPreferences.TryGetValue(("ACI350_20", Item), out Value));
        int cDConcShellACI350_20.SetPreference(int Item, double Value) { shellPreferences[("ACI350_20", Item)] = Value; return 0; }

        /// <summary>An area's item not overwritten is the program's own (ProgDet), which reads as 0 here.</summary>
        int cDConcShellACI350_20.GetOverwrite(string Name, int Item, ref double Value, ref bool ProgDet)
        {
            bool known = Find("Areas", Name) != null;
            bool set = shellOverwrites.TryGetValue((Name, Item), out Value);
            ProgDet = known && !set;
            return Ret(known);
        }

        int cDConcShellACI350_20.SetOverwrite(string Name, int Item, double Value, eItemType ItemType)
        {
            var areas = Targets("Areas", 5, Name, ItemType);
            areas?.ForEach(a => shellOverwrites[(a, Item)] = Value);
            return Ret(areas != null);
        }

        /// <summary>A design request names groups and load combinations; the automatic combinations are not kept, since nothing reads them.</summary>
        int cDConcreteShellDesignRequest.Add(string RequestName, string[] GroupList, string[] ComboList, bool AutoCombo, string[] AutoComboCaseList)
        {
            if (Find("ShellDesignRequests", RequestName) != null || !GroupList.All(GroupExists) || !ComboList.All(m.Combos.Contains))
                return 1;
            Rows("ShellDesignRequests").Add(new Row { ["Name"] = RequestName, ["Groups"] = GroupList, ["Combos"] = ComboList });
            return 0;
        }

        int cDConcreteShellDesignRequest.ChangeName(string RequestName, string NewRequestName)
        {
            var r = Find("ShellDesignRequests", RequestName);
            if (r == null || Find("ShellDesignRequests", NewRequestName) != null)
                return 1;
            r["Name"] = NewRequestName;
            return 0;
        }

        int cDConcreteShellDesignRequest.Delete(string RequestName) => Ret(Rows("ShellDesignRequests").RemoveAll(r => S(r, "Name") == RequestName) > 0);
        int cDConcreteShellDesignRequest.GetRequestList(ref int NumberRequest, ref string[] RequestList) => Names("ShellDesignRequests", ref NumberRequest, ref RequestList);
        int cDConcreteShellDesignRequest.GetGroupList(string RequestName, ref int NumberGroup, ref string[] GroupList) => RequestList(RequestName, "Groups", ref NumberGroup, ref GroupList);
        int cDConcreteShellDesignRequest.GetComboList(string RequestName, ref int NumberCombo, ref string[] ComboList) => RequestList(RequestName, "Combos", ref NumberCombo, ref ComboList);
        int cDConcreteShellDesignRequest.SetGroup(string RequestName, string[] GroupList) => SetRequestList(RequestName, "Groups", GroupList, GroupList.All(GroupExists));
        int cDConcreteShellDesignRequest.SetCombo(string RequestName, string[] ComboList) => SetRequestList(RequestName, "Combos", ComboList, ComboList.All(m.Combos.Contains));
        int cDConcreteShellDesignRequest.SetAutoCombo(string RequestName, string[] AutoComboCaseList) => Ret(Find("ShellDesignRequests", RequestName) != null);

        int RequestList(string name, string key, ref int n, ref string[] list)
        {
            var r = Get("ShellDesignRequests", name, out int ret);
            list = r.TryGetValue(key, out var v) ? (string[])v : new string[0];
            n = list.Length;
            return ret;
        }

        int SetRequestList(string name, string key, string[] list, bool known)
        {
            var r = Find("ShellDesignRequests", name);
            if (r == null || !known)
                return 1;
            r[key] = list;
            return 0;
        }

        int cDesignShearWall.GetPierSummaryResults(ref string[] Story, ref string[] PierLabel, ref string[] Station, ref string[] DesignType, ref string[] PierSecType, ref string[] EdgeBar, ref string[] EndBar, ref double[] BarSpacing, ref double[] ReinfPercent, ref double[] CurrPercent, ref double[] DCRatio, ref string[] PierLeg, ref double[] LegX1, ref double[] LegY1, ref double[] LegX2, ref double[] LegY2, ref double[] EdgeLeft, ref double[] EdgeRight, ref double[] AsLeft, ref double[] AsRight, ref double[] ShearAv, ref double[] StressCompLeft, ref double[] StressCompRight, ref double[] StressLimitLeft, ref double[] StressLimitRight, ref double[] CDepthLeft, ref double[] CLimitLeft, ref double[] CDepthRight, ref double[] CLimitRight, ref double[] InelasticRotDemand, ref double[] InelasticRotCapacity, ref double[] NormCompStress, ref double[] NormCompStressLimit, ref double[] CDepth, ref double[] BZoneL, ref double[] BZoneR, ref double[] BZoneLength, ref string[] WarnMsg, ref string[] ErrMsg)
        {
            var r = Rows("PierDesignSummary");
            Story = S(r, "Story"); PierLabel = S(r, "PierLabel"); Station = S(r, "Station"); DesignType = S(r, "DesignType"); PierSecType = S(r, "PierSecType"); EdgeBar = S(r, "EdgeBar"); EndBar = S(r, "EndBar");
            BarSpacing = D(r, "BarSpacing"); ReinfPercent = D(r, "ReinfPercent"); CurrPercent = D(r, "CurrPercent"); DCRatio = D(r, "DCRatio");
            PierLeg = S(r, "PierLeg"); LegX1 = D(r, "LegX1"); LegY1 = D(r, "LegY1"); LegX2 = D(r, "LegX2"); LegY2 = D(r, "LegY2");
            EdgeLeft = D(r, "EdgeLeft"); EdgeRight = D(r, "EdgeRight"); AsLeft = D(r, "AsLeft"); AsRight = D(r, "AsRight"); ShearAv = D(r, "ShearAv");
            StressCompLeft = D(r, "StressCompLeft"); StressCompRight = D(r, "StressCompRight"); StressLimitLeft = D(r, "StressLimitLeft"); StressLimitRight = D(r, "StressLimitRight");
            CDepthLeft = D(r, "CDepthLeft"); CLimitLeft = D(r, "CLimitLeft"); CDepthRight = D(r, "CDepthRight"); CLimitRight = D(r, "CLimitRight");
            InelasticRotDemand = D(r, "InelasticRotDemand"); InelasticRotCapacity = D(r, "InelasticRotCapacity"); NormCompStress = D(r, "NormCompStress"); NormCompStressLimit = D(r, "NormCompStressLimit");
            CDepth = D(r, "CDepth"); BZoneL = D(r, "BZoneL"); BZoneR = D(r, "BZoneR"); BZoneLength = D(r, "BZoneLength"); WarnMsg = S(r, "WarnMsg"); ErrMsg = S(r, "ErrMsg");
            return 0;
        }

        int cDesignShearWall.GetSpandrelSummaryResults(ref string[] Story, ref string[] Spandrel, ref string[] Station, ref double[] TopRebar, ref double[] TopRebarRatio, ref string[] TopRebarCombo, ref double[] MuTop, ref double[] BotRebar, ref double[] BotRebarRatio, ref string[] BotRebarCombo, ref double[] MuBot, ref double[] AVert, ref double[] AHorz, ref string[] ShearCombo, ref double[] Vu, ref double[] ADiag, ref string[] ShearDiagCombo, ref double[] VuDiag, ref string[] WarnMsg, ref string[] ErrMsg)
        {
            var r = Rows("SpandrelDesignSummary");
            Story = S(r, "Story"); Spandrel = S(r, "Spandrel"); Station = S(r, "Station");
            TopRebar = D(r, "TopRebar"); TopRebarRatio = D(r, "TopRebarRatio"); TopRebarCombo = S(r, "TopRebarCombo"); MuTop = D(r, "MuTop");
            BotRebar = D(r, "BotRebar"); BotRebarRatio = D(r, "BotRebarRatio"); BotRebarCombo = S(r, "BotRebarCombo"); MuBot = D(r, "MuBot");
            AVert = D(r, "AVert"); AHorz = D(r, "AHorz"); ShearCombo = S(r, "ShearCombo"); Vu = D(r, "Vu"); ADiag = D(r, "ADiag"); ShearDiagCombo = S(r, "ShearDiagCombo"); VuDiag = D(r, "VuDiag");
            WarnMsg = S(r, "WarnMsg"); ErrMsg = S(r, "ErrMsg");
            return 0;
        }

        int cDesignShearWall.GetRebar(ref string[] AreaObjName, ref string[] StoryName, ref string[] PierLabel, ref string[] StationLocation, ref string[] LegID, ref double[] LeftX1, ref double[] LeftY1, ref double[] RightX2, ref double[] RightY2, ref double[] Length, ref double[] Thickness, ref double[] fc, ref double[] fy, ref double[] fys, ref string[] Flexural, ref string[] ShearAndConfinement)
        {
            var r = Rows("PierRebar");
            AreaObjName = S(r, "AreaObjName"); StoryName = S(r, "StoryName"); PierLabel = S(r, "PierLabel"); StationLocation = S(r, "StationLocation"); LegID = S(r, "LegID");
            LeftX1 = D(r, "LeftX1"); LeftY1 = D(r, "LeftY1"); RightX2 = D(r, "RightX2"); RightY2 = D(r, "RightY2"); Length = D(r, "Length"); Thickness = D(r, "Thickness");
            fc = D(r, "fc"); fy = D(r, "fy"); fys = D(r, "fys"); Flexural = S(r, "Flexural"); ShearAndConfinement = S(r, "ShearAndConfinement");
            return 0;
        }

        int cDesignShearWall.GetRebarPrefsPier(int Item, ref string Value) => RebarPreference("PierRebarPreferences", Item, ref Value);
        int cDesignShearWall.GetRebarPrefsSpandrel(int Item, ref string Value) => RebarPreference("SpandrelRebarPreferences", Item, ref Value);

        int RebarPreference(string kind, int item, ref string value)
        {
            var p = Preference(kind, item);
            value = S(p, "Value");
            return Ret(p.Count > 0);
        }

        /// <summary>Which combinations the strength design uses is not kept, since nothing reads it.</summary>
        int cDesignShearWall.SetComboStrength(string Name, bool Selected) => Ret(m.Combos.Contains(Name));
        #endregion

        #region Database tables: edits take effect when applied; result tables (with an OutputCase field) show the cases and combinations selected for display
        /// <summary>
        /// GroupName is ignored and every record is returned. The real program returns only the
        /// records of the named group's objects.
        /// </summary>
        int cDatabaseTables.GetTableForEditingArray(string TableKey, string GroupName, ref int TableVersion, ref string[] FieldsKeysIncluded, ref int NumberRecords, ref string[] TableData)
        {
            var t = Table(TableKey, out int ret);
            TableVersion = t.Version; FieldsKeysIncluded = t.Fields.ToArray(); NumberRecords = t.Records.Count; TableData = t.Records.SelectMany(r => r).ToArray();
            return ret;
        }

        /// <summary>The fields given may be any of the table's, in any order; those left out stay empty.</summary>
        int cDatabaseTables.SetTableForEditingArray(string TableKey, ref int TableVersion, ref string[] FieldsKeysIncluded, int NumberRecords, ref string[] TableData)
        {
            var t = Table(TableKey, out int ret);
            var at = FieldsKeysIncluded.Select(f => t.Fields.IndexOf(f)).ToArray();
            if (ret != 0 || at.Contains(-1) || TableData.Length != NumberRecords * at.Length)
                return 1;
            var data = TableData;
            editedTables[TableKey] = Enumerable.Range(0, NumberRecords).Select(i =>
            {
                var record = new string[t.Fields.Count];
                for (int j = 0; j < at.Length; j++)
                    record[at[j]] = data[i * at.Length + j];
                return record;
            }).ToList();
            return 0;
        }

        int cDatabaseTables.ApplyEditedTables(bool FillImportLog, ref int NumFatalErrors, ref int NumErrorMsgs, ref int NumWarnMsgs, ref int NumInfoMsgs, ref string ImportLog)
        {
            foreach (var edit in editedTables)
                m.Tables[edit.Key].Records = edit.Value;
            // A record of an object not in the model adds the object, with the points its records name.
            foreach (var edit in editedTables)
                if (ObjectTables.TryGetValue(edit.Key, out var kind))
                    foreach (var name in edit.Value.Select(r => r[0]).Distinct().Where(n => Find(kind, n) == null))
                    {
                        Rows(kind).Add(new Row { ["Name"] = name });
                        AddPoints(kind, name);
                    }
            ImportLog = FillImportLog ? string.Join(Environment.NewLine, editedTables.Select(e => e.Key + ": " + e.Value.Count + " records")) : "";
            NumFatalErrors = NumErrorMsgs = NumWarnMsgs = NumInfoMsgs = 0;
            editedTables.Clear();
            return 0;
        }

        /// <summary>No field keys, or only blank ones, ask for every field.</summary>
        int cDatabaseTables.GetTableForDisplayArray(string TableKey, ref string[] FieldKeyList, string GroupName, ref int TableVersion, ref string[] FieldsKeysIncluded, ref int NumberRecords, ref string[] TableData)
        {
            // GroupName is ignored here as well. The real program limits the records to the named
            // group.
            var t = Table(TableKey, out int ret);
            var asked = (FieldKeyList ?? new string[0]).Where(f => !string.IsNullOrEmpty(f)).ToList();
            var at = Enumerable.Range(0, t.Fields.Count).Where(i => asked.Count == 0 || asked.Contains(t.Fields[i])).ToList();
            int c = t.Fields.IndexOf("OutputCase");
            var records = t.Records.Where(r => c < 0 || displayedCases.Contains(r[c]) || displayedCombos.Contains(r[c])).ToList();
            TableVersion = t.Version; FieldsKeysIncluded = at.Select(i => t.Fields[i]).ToArray(); NumberRecords = records.Count;
            TableData = records.SelectMany(r => at.Select(i => r[i])).ToArray();
            return ret;
        }

        int cDatabaseTables.SetLoadCasesSelectedForDisplay(ref string[] LoadCaseList)
        {
            displayedCases = new HashSet<string>(LoadCaseList.Where(m.LoadCases.Contains));
            return Ret(LoadCaseList.All(m.LoadCases.Contains));
        }

        int cDatabaseTables.SetLoadCombinationsSelectedForDisplay(ref string[] LoadCombinationList)
        {
            displayedCombos = new HashSet<string>(LoadCombinationList.Where(m.Combos.Contains));
            return Ret(LoadCombinationList.All(m.Combos.Contains));
        }
        #endregion

        #region Members nothing calls
        /// <summary>
        /// Each member from here to the end throws NotImplementedException. The real program
        /// carries out the call and returns a status code.
        /// </summary>
        int cDatabaseTables.CancelTableEditing() => throw new NotImplementedException();
        int cDatabaseTables.GetAllFieldsInTable(string TableKey, ref int TableVersion, ref int NumberFields, ref string[] FieldKey, ref string[] FieldName, ref string[] Description, ref string[] UnitsString, ref bool[] IsImportable) => throw new NotImplementedException();
        int cDatabaseTables.GetAllTables(ref int NumberTables, ref string[] TableKey, ref string[] TableName, ref int[] ImportType, ref bool[] IsEmpty) => throw new NotImplementedException();
        int cDatabaseTables.GetAvailableTables(ref int NumberTables, ref string[] TableKey, ref string[] TableName, ref int[] ImportType) => throw new NotImplementedException();
        int cDatabaseTables.GetLoadCasesSelectedForDisplay(ref int NumberSelectedLoadCases, ref string[] LoadCaseList) => throw new NotImplementedException();
        int cDatabaseTables.GetLoadCombinationsSelectedForDisplay(ref int NumberSelectedLoadCombinations, ref string[] LoadCombinationList) => throw new NotImplementedException();
        int cDatabaseTables.GetLoadPatternsSelectedForDisplay(ref int NumberSelectedLoadPatterns, ref string[] LoadPatternList) => throw new NotImplementedException();
        int cDatabaseTables.GetTableForDisplayCSVFile(string TableKey, ref string[] FieldKeyList, string GroupName, ref int TableVersion, string csvFilePath, string sepChar) => throw new NotImplementedException();
        int cDatabaseTables.GetTableForDisplayCSVString(string TableKey, ref string[] FieldKeyList, string GroupName, ref int TableVersion, ref string csvString, string sepChar) => throw new NotImplementedException();
        int cDatabaseTables.GetTableForDisplayXMLString(string TableKey, ref string[] FieldKeyList, string GroupName, bool IncludeSchema, ref int TableVersion, ref string XMLTableData) => throw new NotImplementedException();
        int cDatabaseTables.GetTableForEditingCSVFile(string TableKey, string GroupName, ref int TableVersion, string csvFilePath, string sepChar) => throw new NotImplementedException();
        int cDatabaseTables.GetTableForEditingCSVString(string TableKey, string GroupName, ref int TableVersion, ref string csvString, string sepChar) => throw new NotImplementedException();
        int cDatabaseTables.SetLoadPatternsSelectedForDisplay(ref string[] LoadPatternList) => throw new NotImplementedException();
        int cDatabaseTables.SetTableForEditingCSVFile(string TableKey, ref int TableVersion, string csvFilePath, string sepChar) => throw new NotImplementedException();
        int cDatabaseTables.SetTableForEditingCSVString(string TableKey, ref int TableVersion, ref string csvString, string sepChar) => throw new NotImplementedException();
        int cDatabaseTables.ShowTablesInExcel(ref string[] TableKeyList, int WindowHandle) => throw new NotImplementedException();
        int cDatabaseTables.GetObsoleteTableKeyList(ref int NumberTableKeys, ref string[] TableKeyList, ref string[] NotesList) => throw new NotImplementedException();
        int cDatabaseTables.GetTableOutputOptionsForDisplay(ref double BaseReactionGX, ref double BaseReactionGY, ref double BaseReactionGZ, ref bool IsAllModes, ref int StartMode, ref int EndMode, ref bool IsAllBucklingModes, ref int StartBucklingMode, ref int EndBucklingMode, ref int ModalHistory, ref int DirectHistory, ref int NonlinearStatic, ref int MultistepStatic, ref int SteadyState, ref int SteadyStateOption, ref int PowerSpectralDensity, ref int Combo, ref int BridgeDesign) => throw new NotImplementedException();
        int cDatabaseTables.SetTableOutputOptionsForDisplay(double BaseReactionGX, double BaseReactionGY, double BaseReactionGZ, bool IsAllModes, int StartMode, int EndMode, bool IsAllBucklingModes, int StartBucklingMode, int EndBucklingMode, int ModalHistory, int DirectHistory, int NonlinearStatic, int MultistepStatic, int SteadyState, int SteadyStateOption, int PowerSpectralDensity, int Combo, int BridgeDesign) => throw new NotImplementedException();
        int cDatabaseTables.GetGeneralizedDisplacementsSelectedForDisplay(ref int NumberSelectedGeneralizedDisplacements, ref string[] GeneralizedDisplacementList) => throw new NotImplementedException();
        int cDatabaseTables.GetSectionCutsSelectedForDisplay(ref int NumberSelectedSectionCuts, ref string[] SectionCutList) => throw new NotImplementedException();
        int cDatabaseTables.GetElementVirtualWorkNamedSetsSelectedForDisplay(ref int NumberSelectedElementVirtualWorkNamedSets, ref string[] ElementVirtualWorkNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.GetPushoverNamedSetsSelectedForDisplay(ref int NumberSelectedPushoverNamedSets, ref string[] PushoverNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.GetJointResponseSpectraNamedSetsSelectedForDisplay(ref int NumberSelectedJointResponseSpectraNamedSets, ref string[] JointResponseSpectraNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.GetPlotFunctionTracesNamedSetsSelectedForDisplay(ref int NumberSelectedPlotFunctionTracesNamedSets, ref string[] PlotFunctionTracesNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.SetGeneralizedDisplacementsSelectedForDisplay(ref string[] GeneralizedDisplacementList) => throw new NotImplementedException();
        int cDatabaseTables.SetSectionCutsSelectedForDisplay(ref string[] SectionCutList) => throw new NotImplementedException();
        int cDatabaseTables.SetElementVirtualWorkNamedSetsSelectedForDisplay(ref string[] ElementVirtualWorkNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.SetPushoverNamedSetsSelectedForDisplay(ref string[] PushoverNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.SetJointResponseSpectraNamedSetsSelectedForDisplay(ref string[] JointResponseSpectraNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.SetPlotFunctionTracesNamedSetsSelectedForDisplay(ref string[] PlotFunctionTracesNamedSetList) => throw new NotImplementedException();
        int cDatabaseTables.GetOutputOptionsForDisplay(ref bool IsUserBaseReactionLocation, ref double UserBaseReactionX, ref double UserBaseReactionY, ref double UserBaseReactionZ, ref bool IsAllModes, ref int StartMode, ref int EndMode, ref bool IsAllBucklingModes, ref int StartBucklingMode, ref int EndBucklingMode, ref int MultistepStatic, ref int NonlinearStatic, ref int ModalHistory, ref int DirectHistory, ref int Combo) => throw new NotImplementedException();
        int cDatabaseTables.SetOutputOptionsForDisplay(bool IsUserBaseReactionLocation, double UserBaseReactionX, double UserBaseReactionY, double UserBaseReactionZ, bool IsAllModes, int StartMode, int EndMode, bool IsAllBucklingModes, int StartBucklingMode, int EndBucklingMode, int MultistepStatic, int NonlinearStatic, int ModalHistory, int DirectHistory, int Combo) => throw new NotImplementedException();
        #endregion
    }
}
