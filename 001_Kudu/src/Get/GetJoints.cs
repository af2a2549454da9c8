/*
 * Grasshopper component that reads joint names and coordinates from the attached model and outputs
 * them as Rhino points, in one of three modes picked from the context menu. The mode is stored as
 * an integer under the key "Mode" in the component's value table. UpdateParameters rebuilds the
 * inputs and outputs to match it, and SolveInstance reads it again to choose which API calls to
 * make. A mode change goes through Menu_changeMode, which records undo, swaps the parameters,
 * stores the new mode and expires the solution. All three layouts share the same five outputs:
 * return code, count, names, points and coordinate system.
 */
using Grasshopper.Kernel;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Rhino.Geometry;
using Grasshopper.Kernel.Parameters;
using EvteLin;
using static Kudu.Properties.Resources;
using static Kudu.Utilities;
using Kudu.Properties;

namespace Kudu.Get
{
    /// <summary>
    /// Implements IGH_VariableParameterComponent so the parameter set can differ per mode. The
    /// interface methods below refuse any insertion or removal by the user, so parameters change
    /// only through the mode menu.
    /// </summary>
    public class GetJoints : GH_Component, IGH_VariableParameterComponent
    {
        /// <summary>
        /// Each implementation of GH_Component must provide a public constructor without any arguments.
        /// Category represents the Tab in which the component will appear, Subcategory the panel. If you use non-existing tab or panel names, new tabs/panels will automatically be created.
        /// </summary>
        public GetJoints()
          : base("Get Joints", "GtJnts", "EvteLin.SapModel.PointObj.", "Kudu", "+Get") { GetRhinoDocUnitSystemName(); }

        /// <summary>
        /// Gets the exposure.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        /// <summary>
        /// pManager is not used. UpdateParameters clears and registers inputs and outputs directly
        /// on Params, so this call builds the whole layout for the stored mode. That mode is
        /// AllJoints (0) when no value has been stored yet.
        /// </summary>
        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        /// <summary>
        /// Repeats the same full rebuild as RegisterInputParams; whichever of the two runs last
        /// leaves the layout in place.
        /// </summary>
        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        /// <summary>
        /// Params.Clear removes every input and output before each case re-adds them, so the method
        /// can swap layouts at any time. Inputs go in at fixed indices 0 and 1, matching the
        /// indices SolveInstance reads. Outputs are appended in the order Ret, NumberNames, Name,
        /// Point, CSys, which are indices 0 to 4 in SolveInstance.
        /// </summary>
        private void UpdateParameters(Mode mode)
        {
            switch (mode)
            {
                case Mode.AllJoints:
                    Params.Clear();
                    Params.RegisterInputParam(RunToggle(), 0);
                    Params.RegisterOutputParam(RetParam());
                    Params.RegisterOutputParam(NameNoParam());
                    Params.RegisterOutputParam(NameTextParam());
                    Params.RegisterOutputParam(ejntPoint());
                    Params.RegisterOutputParam(CoordSys());
                    break;
                case Mode.ByName:
                    Params.Clear();
                    Params.RegisterInputParam(RunToggle(), 0);
                    // NameTextParam is called again below for the Name output; each call returns a
                    // new Param_String, so the input and the output are separate objects.
                    Params.RegisterInputParam(NameTextParam(), 1);
                    Params.RegisterOutputParam(RetParam());
                    Params.RegisterOutputParam(NameNoParam());
                    Params.RegisterOutputParam(NameTextParam());
                    Params.RegisterOutputParam(ejntPoint());
                    Params.RegisterOutputParam(CoordSys());
                    break;
                case Mode.OnStory:
                    Params.Clear();
                    Params.RegisterInputParam(RunToggle(), 0);
                    Params.RegisterInputParam(StoryTextParam(), 1);
                    Params.RegisterOutputParam(RetParam());
                    Params.RegisterOutputParam(NameNoParam());
                    Params.RegisterOutputParam(NameTextParam());
                    Params.RegisterOutputParam(ejntPoint());
                    Params.RegisterOutputParam(CoordSys());
                    break;
            }
            // Signals that the parameter collections changed so the component's layout is
            // refreshed after the swap.
            Params.OnParametersChanged();
        }

        /// <summary>
        /// Casts the stored integer to Mode, defaulting to 0, which is AllJoints. A stored value
        /// outside 0 to 2 would give an unnamed Mode that no case in UpdateParameters or
        /// SolveInstance matches.
        /// </summary>
        private Mode GetMode() => (Mode)GetValue("Mode", (int)Mode.AllJoints);

        /// <summary>
        /// Enum.GetValues returns members sorted by underlying value, so the menu lists AllJoints,
        /// ByName and OnStory in declaration order.
        /// </summary>
        public static IEnumerable<T> GetEnumValues<T>() => Enum.GetValues(typeof(T)).Cast<T>();


        /// <summary>
        /// Supplies the text for the menu items and the component Message; an unknown value gives
        /// null.
        /// </summary>
        private static string GetModeName(Mode mode)
        {
            switch (mode)
            {
                case Mode.AllJoints:
                    return "AllJoints";
                case Mode.ByName:
                    return "ByName";
                case Mode.OnStory:
                    return "OnStory";
                default: return null;
            }
        }
        /// <summary>
        /// Every known mode has an empty description; the null default is turned into an empty
        /// tooltip by the caller.
        /// </summary>
        private static string GetModeDescription(Mode mode)
        {
            switch (mode)
            {
                case Mode.AllJoints:
                    return "";
                case Mode.ByName:
                    return "";
                case Mode.OnStory:
                    return "";
                default: return null;
            }
        }

        /// <summary>
        /// Adds one item per Mode and checks the one equal to the stored mode. Each item's Tag
        /// carries its Mode value so the shared click handler can tell which item was picked.
        /// </summary>
        protected override void AppendAdditionalComponentMenuItems(ToolStripDropDown menu)
        {
            var mode = GetMode();
            foreach (var value in GetEnumValues<Mode>())
            {
                var item = Menu_AppendItem(menu, GetModeName(value), Menu_changeMode, true, mode == value);
                item.ToolTipText = GetModeDescription(value) ?? "";
                item.Tag = value;
            }
        }

        private void SetMode(Mode mode)
        {
            SetValue("Mode", (int)mode);
        }

        /// <summary>
        /// Runs when the component's stored values change, for example after SetMode. The current
        /// mode name becomes the label shown under the component, and runtime messages left from
        /// the previous run are cleared on the component and on each input.
        /// </summary>
        protected override void ValuesChanged()
        {
            Message = GetModeName(GetMode());

            ClearRuntimeMessages();
            foreach (var p in Params.Input)
                p.ClearRuntimeMessages();

        }

        /// <summary>
        /// Clicking the mode that is already checked does nothing. Otherwise the undo event is
        /// recorded first so undo restores the previous layout and mode. Then the parameters are
        /// rebuilt, the mode is stored, and ExpireSolution(true) recomputes with the new inputs.
        /// </summary>
        private void Menu_changeMode(object sender, EventArgs e)
        {
            var oldMode = GetMode();
            var newMode = (Mode)((ToolStripMenuItem)sender).Tag;
            if (oldMode != newMode)
            {
                RecordUndoEvent("Change mode");
                UpdateParameters(newMode);
                SetMode(newMode);
                ExpireSolution(true);
            }
        }

        /// <summary>
        /// Determines if a parameter can be inserted at this position of the Inputs ParameterCollection
        /// </summary>
        /// <param name="side">Determines if the operation is for the Inputs, or the Outputs</param>
        /// <param name="index">The insertion position for the parameter.</param>
        /// <returns></returns>
        public bool CanInsertParameter(GH_ParameterSide side, int index) => false;

        /// <summary>
        /// Determines if the parameter at this position in the Inputs ParameterCollection can be removed
        /// </summary>
        /// <param name="side">Determines if the operation is for the Inputs, or the Outputs</param>
        /// <param name="index">The target position to check the Parameter</param>
        /// <returns></returns>
        public bool CanRemoveParameter(GH_ParameterSide side, int index) => false;

        /// <summary>
        /// Creates the Parameter Object for the target position in the Inputs ParameterCollection
        /// </summary>
        /// <param name="side">Determines if the operation is for the Inputs, or the Outputs</param>
        /// <param name="index">The insertion position for the parameter.</param>
        /// <returns></returns>
        public IGH_Param CreateParameter(GH_ParameterSide side, int index) => null;

        /// <summary>
        /// Destroys the parameter at the specified index in the inputs collection
        /// </summary>
        /// <param name="side">Determines if the operation is for the Inputs, or the Outputs</param>
        /// <param name="index">The target position to remove the object</param>
        /// <returns></returns>
        public bool DestroyParameter(GH_ParameterSide side, int index) => true;


        /// <summary>
        /// Handles the variable parameter maintenance.
        /// </summary>
        public void VariableParameterMaintenance() { }

        /// <summary>
        /// Passes this component to SetGH_ActiveObject before each solve, ahead of any Utilities
        /// call made in SolveInstance.
        /// </summary>
        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            SetGH_ActiveObject(this);
        }

        /// <summary>
        /// After each solve, SetSapModelTempPresentUnits runs only when IsAttached returns true.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            if (IsAttached())
            {
                SetSapModelTempPresentUnits();
            }
        }

        /// <summary>
        /// Nothing is read unless the Run? input is present and true and SetConversionFactors
        /// succeeds. In each of those cases the method returns before any model call and leaves all
        /// outputs empty. csys is fixed to "Global" for every coordinate request and is echoed to
        /// output 4.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            if (!DA.GetData(0, ref run))
                return;
            if (!run)
                return;
            if (!SetConversionFactors())
                return;

            int ret = 0;
            var pointName = new string[0];
            int nameCount = 0;
            string[] pointNum = new string[0];
            string name = null;
            string[] storyPointNames = new string[0];
            string storyName = null;
            double x = 0; double y = 0; double z = 0;
            var xArray = new double[0]; var yArray = new double[0]; var zArray = new double[0];
            var csys = "Global";
            var allPoints = new List<Point3d>();
            var allRets = new List<int>();

            switch (GetMode())
            {
                // Both branches below yield the same outputs. The first gets all names and
                // coordinates in one GetAllPoints call, while the second gets the name list and
                // then makes one GetCoordCartesian call per name.
                case Mode.AllJoints:

                    // Need to handle the 2 types of "SapObject" differently.
                    if (SAPObjectName == "CSI.ETABS.API.ETABSObject" || SAPObjectName == "CSI.SAFE.API.ETABSObject")
                    {
                        ret = SapModel.PointObj.GetAllPoints(ref nameCount, ref pointNum, ref xArray, ref yArray, ref zArray, csys);
                        CheckRet(ret);
                        // The three arrays are converted before the points are built, so the Point
                        // output is in the converted units.
                        ConvertFromDefaultUnits(ref xArray, Unit.AbsoluteDistance);
                        ConvertFromDefaultUnits(ref yArray, Unit.AbsoluteDistance);
                        ConvertFromDefaultUnits(ref zArray, Unit.AbsoluteDistance);

                        allPoints = new List<Point3d>();
                        // xArray, yArray and zArray are indexed by the same i, so point i pairs
                        // with name i in pointNum.
                        for (int i = 0; i < nameCount; i++)
                        {
                            allPoints.Add(new Point3d(xArray[i], yArray[i], zArray[i]));
                        }

                        DA.SetData(0, ret);
                        DA.SetData(1, nameCount);
                        DA.SetDataList(2, pointNum.ToList());
                        DA.SetDataList(3, allPoints);
                        DA.SetData(4, csys);

                    }
                    else if (SAPObjectName == "CSI.SAP2000.API.SapObject" || SAPObjectName == "CSI.CSiBridge.API.SapObject")
                    {
                        // The return of GetNameList is not stored. pointNum is set to the same
                        // array so the output code below matches the ETABS branch.
                        SapModel.PointObj.GetNameList(ref nameCount, ref pointName);
                        allRets = new List<int>();
                        allPoints = new List<Point3d>();
                        pointNum = pointName;

                        for (int i = 0; i < nameCount; i++)
                        {
                            // ret is overwritten on every pass, so Ret carries the last joint's
                            // code; with nameCount 0 the loop does not run and ret stays 0.
                            ret = SapModel.PointObj.GetCoordCartesian(pointNum[i], ref x, ref y, ref z, csys);

                            CheckRet(ret);
                            ConvertFromDefaultUnits(ref x, Unit.AbsoluteDistance);
                            ConvertFromDefaultUnits(ref y, Unit.AbsoluteDistance);
                            ConvertFromDefaultUnits(ref z, Unit.AbsoluteDistance);
                            allPoints.Add(new Point3d(x, y, z));
                            allRets.Add(ret);
                        }

                        DA.SetData(0, ret);
                        DA.SetData(1, nameCount);
                        DA.SetDataList(2, pointNum.ToList());
                        DA.SetDataList(3, allPoints);
                        DA.SetData(4, csys);

                    }
                    break;

                case Mode.ByName:
                    DA.GetData<string>(1, ref name);
                    ret = SapModel.PointObj.GetCoordCartesian(name, ref x, ref y, ref z, csys);
                    CheckRet(ret);
                    ConvertFromDefaultUnits(ref x, Unit.AbsoluteDistance);
                    ConvertFromDefaultUnits(ref y, Unit.AbsoluteDistance);
                    ConvertFromDefaultUnits(ref z, Unit.AbsoluteDistance);
                    var point = new Point3d(x, y, z);
                    // The count is derived from the return code: a successful lookup (ret 0)
                    // reports 1 joint and any nonzero code reports 0. The point and the input name
                    // are output either way, the point holding the converted x, y and z as
                    // GetCoordCartesian left them.
                    nameCount = ret == 0 ? 1 : 0;

                    DA.SetData(0, ret);
                    DA.SetData(1, nameCount);
                    DA.SetData(2, name);
                    DA.SetData(3, point);
                    DA.SetData(4, csys);
                    break;
                case Mode.OnStory:
                    DA.GetData<string>(1, ref storyName);
                    // Fills nameCount and storyPointNames for the given story. Its return is not
                    // kept, so Ret reflects only the coordinate lookups below: the last one when
                    // there are several, and 0 when the story has none.
                    SapModel.PointObj.GetNameListOnStory(storyName, ref nameCount, ref storyPointNames);
                    allRets = new List<int>();
                    allPoints = new List<Point3d>();
                    pointNum = storyPointNames;
                    

                    for (int i = 0; i < nameCount; i++)
                    {
                        ret = SapModel.PointObj.GetCoordCartesian(storyPointNames[i], ref x, ref y, ref z, csys);

                        CheckRet(ret);
                        ConvertFromDefaultUnits(ref x, Unit.AbsoluteDistance);
                        ConvertFromDefaultUnits(ref y, Unit.AbsoluteDistance);
                        ConvertFromDefaultUnits(ref z, Unit.AbsoluteDistance);
                        allPoints.Add(new Point3d(x, y, z));
                        allRets.Add(ret);
                    }

                    DA.SetData(0, ret);
                    DA.SetData(1, nameCount);
                    DA.SetDataList(2, pointNum.ToList());
                    DA.SetDataList(3, allPoints);
                    DA.SetData(4, csys);
                    break;
            }


            // Writes Ret once more after the switch. In AllJoints, when SAPObjectName matches
            // neither branch, this is the only output set, with ret still 0.
            DA.SetData(0, ret);

        }

        /// <summary>
        /// Provides an Icon for the component.
        /// </summary>
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                // Loads the joint bitmap from the resources and passes it through MakeTransparent
                // before returning it as the icon.
                var icon = Resources.DrawJointObjects;
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Gets the unique ID for this component.
        /// </summary>
        public override Guid ComponentGuid => new Guid("3b15c8f4-0d72-4bac-9388-057592ae01bc");


        /// <summary>
        /// Run? defaults to false through persistent data, so an unconnected toggle makes
        /// SolveInstance return at once.
        /// </summary>
        internal static IGH_Param RunToggle()
        {
            var param = new Param_Boolean()
            {
                Name = "Run?",
                NickName = "R?",
                Description = "Run?",
                Access = GH_ParamAccess.item,
                Optional = false,
            };
            param.SetPersistentData(false);

            return param;
        }
        /// <summary>
        /// Serves as the ByName input and as the Name output in every mode. Each call builds a
        /// fresh instance, so no parameter object is shared between slots.
        /// </summary>
        internal static IGH_Param NameTextParam()
        {
            return new Param_String()
            {
                Name = "Name",
                NickName = "N",
                Description = "",
                Access = GH_ParamAccess.item,
            };
        }
        internal static IGH_Param NameNoParam()
        {
            return new Param_Integer()
            {
                Name = "NumberNames",
                NickName = "NN",
                Description = "",
                Access = GH_ParamAccess.item,
            };
        }
        internal static IGH_Param NamesParam()
        {
            return new Param_String()
            {
                Name = "Name",
                NickName = "N",
                Description = "",
                Access = GH_ParamAccess.item,
            };
        }
        /// <summary>
        /// Input 1 in OnStory mode; its text is passed unchanged to GetNameListOnStory.
        /// </summary>
        internal static IGH_Param StoryTextParam()
        {
            return new Param_String()
            {
                Name = "StoryName",
                NickName = "SN",
                Description = "",
                Access = GH_ParamAccess.item,
            };
        }
        /// <summary>
        /// Output 3, declared with item access; it is filled with SetDataList in AllJoints and
        /// OnStory and with SetData in ByName.
        /// </summary>
        internal static IGH_Param ejntPoint()
        {
            return new Param_Point()
            {
                Name = "Point",
                NickName = "P",
                Description = "",
                Access = GH_ParamAccess.item,
            };
        }
        internal static IGH_Param CoordSys()
        {
            return new Param_String()
            {
                Name = "CSys",
                NickName = "CS",
                Description = "",
                Access = GH_ParamAccess.item,
            };
        }
        /// <summary>
        /// Output 0 in all modes, holding the integer code from the API calls.
        /// </summary>
        internal static IGH_Param RetParam()
        {
            return new Param_Integer()
            {
                Name = "Ret",
                NickName = "R",
                Description = "Ret",
                Access = GH_ParamAccess.item,
            };
        }

        /// <summary>
        /// Stored in the value table as its integer value, so the member order fixes what saved
        /// "Mode" numbers mean: 0 is AllJoints, 1 is ByName and 2 is OnStory. Reordering or
        /// inserting members would load saved components in a different mode.
        /// </summary>
        public enum Mode
        {
            AllJoints,
            ByName,
            OnStory
        }
    }
}
