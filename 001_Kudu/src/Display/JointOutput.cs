/*
 * Builds a Grasshopper component that reads results from the analysis model held by
 * Utilities.SapModel and sends them to its outputs. It can read joint displacements, velocities or
 * accelerations, or story drifts. A Mode value stored under the key "Mode" decides which of four
 * parameter layouts UpdateParameters builds and which results call SolveInstance makes; the
 * context menu changes that value and rebuilds the parameters. A solution runs
 * BeforeSolveInstance, then SolveInstance once per data iteration, then AfterSolveInstance. The
 * field i, set to zero before a solution and incremented after each completed iteration, limits
 * the case and combo output selection to the first iteration.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using Grasshopper.Kernel;
using Grasshopper.Kernel.Parameters;
using Grasshopper.Kernel.Types;
using Rhino.Geometry;
using Grasshopper.Kernel.Data;
using System.Windows.Forms;

namespace Kudu.Display
{
    public class JointOutput : GH_Component, IGH_VariableParameterComponent
    {
        /// <summary>
        /// Counts completed SolveInstance iterations within one solution. BeforeSolveInstance sets
        /// it to zero and each completed pass adds one. While it is zero, every mode branch clears
        /// and rebuilds the case and combo output selection, so later iterations reuse the first
        /// iteration's selection. Passes that return early, for example with Run? false, do not add
        /// to it.
        /// </summary>
        private int i;

        public JointOutput()
          : base("Joint Output*", "JntOtpt*", "EvteLin.SapModel.AnalysisResults()", "Kudu", "+Display")
        {
            // The returned unit system name is discarded here, so any use of this call lies within
            // Utilities itself.
            Utilities.GetRhinoDocUnitSystemName();
        }

        /// <summary>
        /// Places the component in the third group of its panel tab.
        /// </summary>
        public override GH_Exposure Exposure
        {
            get { return GH_Exposure.tertiary; }
        }

        /// <summary>
        /// Both registration hooks ignore the manager they receive and call UpdateParameters for
        /// the stored mode. That method clears the parameter set first, so running it from both
        /// hooks leaves a single copy of each parameter rather than two.
        /// </summary>
        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        protected override void RegisterOutputParams(GH_Component.GH_OutputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        /// <summary>
        /// Rebuilds every input and output for the given mode from the factory methods below. The
        /// three joint modes share one layout: inputs Run?, Name, ItemType and LoadCaseComboName at
        /// indices 0 to 3, and outputs Ret, NumberResults, Obj, Elm, LoadCase, StepType, StepNum
        /// and U1 to R3 at 0 to 12. SolveInstance reads and writes by these indices, so the
        /// registration order here must match it.
        /// </summary>
        private void UpdateParameters(Mode mode)
        {
            switch (mode)
            {
                case Mode.JointDisplacements:
                    // Clearing first keeps parameters from the previous mode from remaining
                    // alongside the new ones.
                    Params.Clear();
                    Params.RegisterInputParam(vm());
                    Params.RegisterInputParam(vn());
                    Params.RegisterInputParam(vo());
                    Params.RegisterInputParam(wh());
                    Params.RegisterOutputParam(vp());
                    Params.RegisterOutputParam(vq());
                    Params.RegisterOutputParam(vr());
                    Params.RegisterOutputParam(vs());
                    Params.RegisterOutputParam(vt());
                    Params.RegisterOutputParam(vu());
                    Params.RegisterOutputParam(vv());
                    Params.RegisterOutputParam(vw());
                    Params.RegisterOutputParam(vx());
                    Params.RegisterOutputParam(vy());
                    Params.RegisterOutputParam(vz());
                    Params.RegisterOutputParam(wa());
                    Params.RegisterOutputParam(wb());
                    break;
                case Mode.JointVelocities:
                    Params.Clear();
                    Params.RegisterInputParam(vm());
                    Params.RegisterInputParam(vn());
                    Params.RegisterInputParam(vo());
                    Params.RegisterInputParam(wh());
                    Params.RegisterOutputParam(vp());
                    Params.RegisterOutputParam(vq());
                    Params.RegisterOutputParam(vr());
                    Params.RegisterOutputParam(vs());
                    Params.RegisterOutputParam(vt());
                    Params.RegisterOutputParam(vu());
                    Params.RegisterOutputParam(vv());
                    Params.RegisterOutputParam(vw());
                    Params.RegisterOutputParam(vx());
                    Params.RegisterOutputParam(vy());
                    Params.RegisterOutputParam(vz());
                    Params.RegisterOutputParam(wa());
                    Params.RegisterOutputParam(wb());
                    break;
                case Mode.JointAccelerations:
                    Params.Clear();
                    Params.RegisterInputParam(vm());
                    Params.RegisterInputParam(vn());
                    Params.RegisterInputParam(vo());
                    Params.RegisterInputParam(wh());
                    Params.RegisterOutputParam(vp());
                    Params.RegisterOutputParam(vq());
                    Params.RegisterOutputParam(vr());
                    Params.RegisterOutputParam(vs());
                    Params.RegisterOutputParam(vt());
                    Params.RegisterOutputParam(vu());
                    Params.RegisterOutputParam(vv());
                    Params.RegisterOutputParam(vw());
                    Params.RegisterOutputParam(vx());
                    Params.RegisterOutputParam(vy());
                    Params.RegisterOutputParam(vz());
                    Params.RegisterOutputParam(wa());
                    Params.RegisterOutputParam(wb());
                    break;
                // Name and ItemType are not registered here, so LoadCaseComboName moves to input
                // index 1, where the StoryDrift branch of SolveInstance reads it. The ten outputs
                // end with Point at index 9.
                case Mode.StoryDrift:
                    Params.Clear();
                    Params.RegisterInputParam(vm());
                    Params.RegisterInputParam(wh());
                    Params.RegisterOutputParam(vp());
                    Params.RegisterOutputParam(vq());
                    Params.RegisterOutputParam(we());
                    Params.RegisterOutputParam(vt());
                    Params.RegisterOutputParam(vu());
                    Params.RegisterOutputParam(vv());
                    Params.RegisterOutputParam(wf());
                    Params.RegisterOutputParam(wd());
                    Params.RegisterOutputParam(wg());
                    Params.RegisterOutputParam(wc());
                    break;
            }

            // Tells Grasshopper the parameter set changed so the component layout is refreshed.
            Params.OnParametersChanged();
        }

        /// <summary>
        /// Reads the mode stored under the key "Mode". When nothing has been stored yet, as on a
        /// fresh component, the default of 0 gives JointDisplacements.
        /// </summary>
        private Mode GetMode()
        {
            return (Mode)GetValue("Mode", (int)Mode.JointDisplacements);
        }

        /// <summary>
        /// Returns the enum values in declared order, which is the order the context menu lists the
        /// modes.
        /// </summary>
        public static IEnumerable<T> GetEnumValues<T>()
        {
            return Enum.GetValues(typeof(T)).Cast<T>();
        }

        /// <summary>
        /// Supplies both the menu label and the Message text; a value outside the four enum members
        /// gives null.
        /// </summary>
        private static string GetModeName(Mode mode)
        {
            switch (mode)
            {
                case Mode.JointDisplacements:
                    return "Joint Displacements";
                case Mode.JointVelocities:
                    return "Joint Velocities";
                case Mode.JointAccelerations:
                    return "Joint Accelerations";
                case Mode.StoryDrift:
                    return "Story Drift";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Each known mode gives an empty tooltip. Null comes back only for values outside the
        /// enum, and the menu code turns that into an empty string as well.
        /// </summary>
        private static string GetModeDescription(Mode mode)
        {
            switch (mode)
            {
                case Mode.JointDisplacements:
                    return "";
                case Mode.JointVelocities:
                    return "";
                case Mode.JointAccelerations:
                    return "";
                case Mode.StoryDrift:
                    return "";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Adds one menu entry per Mode and checks the entry matching the stored mode. Each entry
        /// is tagged with its Mode so Menu_changeMode can read the choice back from the sender.
        /// </summary>
        protected override void AppendAdditionalComponentMenuItems(ToolStripDropDown menu)
        {
            Mode currentMode = GetMode();
            foreach (Mode mode in GetEnumValues<Mode>())
            {
                var item = GH_DocumentObject.Menu_AppendItem(menu, GetModeName(mode), Menu_changeMode, true, currentMode == mode);
                item.ToolTipText = GetModeDescription(mode) ?? "";
                item.Tag = mode;
            }
        }

        private void SetMode(Mode mode)
        {
            SetValue("Mode", (int)mode);
        }

        /// <summary>
        /// Handles a menu click. Choosing the active mode does nothing. Otherwise an undo record is
        /// taken, the parameters are rebuilt, the mode is stored, the label is updated and a new
        /// solution is requested.
        /// </summary>
        private void Menu_changeMode(object sender, EventArgs e)
        {
            Mode current_mode = GetMode();
            var item = (ToolStripMenuItem)sender;
            var mode = (Mode)item.Tag;
            // Returning here avoids rebuilding, and so replacing, the parameter set when nothing
            // changed.
            if (current_mode == mode) return;
            // Recorded before the changes below so that undo can return to the state as it is now.
            RecordUndoEvent("Change mode");
            // UpdateParameters takes the mode as an argument, so it can run before SetMode stores
            // the new value.
            UpdateParameters(mode);
            SetMode(mode);
            Message = GetModeName(mode);
            // Passing true asks Grasshopper to recompute at once so the outputs match the new
            // layout.
            this.ExpireSolution(true);
        }

        /// <summary>
        /// Users cannot add or remove inputs or outputs on either side; only the mode menu changes
        /// them.
        /// </summary>
        public bool CanInsertParameter(GH_ParameterSide side, int index)
        {
            return false;
        }

        public bool CanRemoveParameter(GH_ParameterSide side, int index)
        {
            return false;
        }

        /// <summary>
        /// Returns null, as no index accepts a new parameter.
        /// </summary>
        public IGH_Param CreateParameter(GH_ParameterSide side, int index)
        {
            return null;
        }

        /// <summary>
        /// Reports success for any destroy request, while CanRemoveParameter refuses removal at
        /// every index.
        /// </summary>
        public bool DestroyParameter(GH_ParameterSide side, int index)
        {
            return true;
        }

        /// <summary>
        /// Nothing needs upkeep here, as the factory methods fully set parameter names and types.
        /// </summary>
        public void VariableParameterMaintenance()
        {
        }

        /// <summary>
        /// Runs once before the iterations of a solution.
        /// </summary>
        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            // Hands this component to Utilities as the active object before any iteration runs.
            Utilities.SetGH_ActiveObject(this);
            // If conversion factors cannot be set, the counter is left unchanged and keeps its
            // count from the previous solution. In that case the first iteration of this solution
            // reselects outputs only if that count was zero.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }
            i = 0;
        }

        /// <summary>
        /// Runs once after all iterations. The units are set only when IsAttached returns true, so
        /// no model call is made without an attached model.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            if (Utilities.IsAttached())
            {
                Utilities.SetSapModelTempPresentUnits();
            }
        }

        /// <summary>
        /// Reads the inputs for one iteration, asks the model for the current mode's results,
        /// converts units and writes each result array to its output. Example: if Name holds three
        /// items and LoadCaseComboName holds one list, Grasshopper calls this three times, with i
        /// equal to 0, 1 and 2. Only the first call deselects everything and selects the listed
        /// cases and combos, and all three calls query the model under that selection.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            // A missing or false Run? value returns before any model call, leaving the outputs
            // empty and i unchanged.
            if (!DA.GetData(0, ref run))
            {
                return;
            }
            if (!run)
            {
                return;
            }
            // Conversion factors are set again in each iteration, and the results below are
            // converted with them. A false result stops the iteration before any query.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            // The arrays start empty and the model calls fill them through ref. The joint modes
            // use obj to r3, and story drift uses story to z.
            int ret = 0;
            string name = null;
            int itemTypeInt = 0;
            int numberResults = 0;
            string[] obj = new string[] { };
            string[] elm = new string[] { };
            string[] loadCase = new string[] { };
            string[] stepType = new string[] { };
            double[] stepNum = new double[] { };
            double[] u1 = new double[] { };
            double[] u2 = new double[] { };
            double[] u3 = new double[] { };
            double[] r1 = new double[] { };
            double[] r2 = new double[] { };
            double[] r3 = new double[] { };
            string[] story = new string[] { };
            string[] direction = new string[] { };
            double[] drift = new double[] { };
            string[] label = new string[] { };
            double[] x = new double[] { };
            double[] y = new double[] { };
            double[] z = new double[] { };
            // Filled per iteration from the LoadCaseComboName input, whose index depends on the
            // mode.
            List<string> loadCaseComboName = new List<string>();

            switch (GetMode())
            {
                case Mode.JointDisplacements:
                    // The return values of these reads are not checked. A missing Name stays null,
                    // and ItemType stays 0 if nothing is supplied, matching its persistent
                    // default.
                    DA.GetData<string>(1, ref name);
                    DA.GetData<int>(2, ref itemTypeInt);
                    DA.GetDataList(3, loadCaseComboName);
                    if (i == 0)
                    {
                        // Clears the selection first so that only the listed names end up
                        // selected; an empty list leaves nothing selected.
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadCaseComboName.Count(); j++)
                        {
                            // Each name is sent both as a case and as a combo, so one list can mix
                            // the two kinds. The call that does not match a name's kind still
                            // runs, and neither return value is checked.
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadCaseComboName[j], true);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadCaseComboName[j], true);
                        }
                    }
                    // ItemType is cast straight to the enumeration, so 0 to 3 map onto the four
                    // values named on the ItemType input.
                    ret = Utilities.SapModel.Results.JointDispl(name, (EvteLin.eItemTypeElm)itemTypeInt, ref numberResults, ref obj, ref elm, ref loadCase, ref stepType, ref stepNum, ref u1, ref u2, ref u3, ref r1, ref r2, ref r3);
                    // Passes the model's return code to CheckRet; the same code is also written to
                    // the Ret output below.
                    Utilities.CheckRet(ret);
                    // Each array is replaced through ref. Translations use the translational
                    // displacement unit and rotations use the rotational one.
                    Utilities.ConvertFromDefaultUnits(ref u1, Utilities.Unit.TranslationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref u2, Utilities.Unit.TranslationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref u3, Utilities.Unit.TranslationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r1, Utilities.Unit.RotationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r2, Utilities.Unit.RotationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r3, Utilities.Unit.RotationalDispl);
                    // Output indices follow the registration order in UpdateParameters: 0 is Ret,
                    // 1 is NumberResults, 2 to 6 are the identifying lists and 7 to 12 are the six
                    // components.
                    DA.SetData(0, ret);
                    DA.SetData(1, numberResults);
                    DA.SetDataList(2, obj.ToList());
                    DA.SetDataList(3, elm.ToList());
                    DA.SetDataList(4, loadCase.ToList());
                    DA.SetDataList(5, stepType.ToList());
                    DA.SetDataList(6, stepNum.ToList());
                    DA.SetDataList(7, u1.ToList());
                    DA.SetDataList(8, u2.ToList());
                    DA.SetDataList(9, u3.ToList());
                    DA.SetDataList(10, r1.ToList());
                    DA.SetDataList(11, r2.ToList());
                    DA.SetDataList(12, r3.ToList());
                    break;
                // Same flow as displacements, but with the velocity results call and velocity
                // units for U1 to U3.
                case Mode.JointVelocities:
                    DA.GetData<string>(1, ref name);
                    DA.GetData<int>(2, ref itemTypeInt);
                    DA.GetDataList(3, loadCaseComboName);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadCaseComboName.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadCaseComboName[j], true);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadCaseComboName[j], true);
                        }
                    }
                    ret = Utilities.SapModel.Results.JointVel(name, (EvteLin.eItemTypeElm)itemTypeInt, ref numberResults, ref obj, ref elm, ref loadCase, ref stepType, ref stepNum, ref u1, ref u2, ref u3, ref r1, ref r2, ref r3);
                    Utilities.CheckRet(ret);
                    Utilities.ConvertFromDefaultUnits(ref u1, Utilities.Unit.VelocityTrans);
                    Utilities.ConvertFromDefaultUnits(ref u2, Utilities.Unit.VelocityTrans);
                    Utilities.ConvertFromDefaultUnits(ref u3, Utilities.Unit.VelocityTrans);
                    // Rotations here use the rotational displacement unit, as in the other joint
                    // modes.
                    Utilities.ConvertFromDefaultUnits(ref r1, Utilities.Unit.RotationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r2, Utilities.Unit.RotationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r3, Utilities.Unit.RotationalDispl);
                    DA.SetData(0, ret);
                    DA.SetData(1, numberResults);
                    DA.SetDataList(2, obj.ToList());
                    DA.SetDataList(3, elm.ToList());
                    DA.SetDataList(4, loadCase.ToList());
                    DA.SetDataList(5, stepType.ToList());
                    DA.SetDataList(6, stepNum.ToList());
                    DA.SetDataList(7, u1.ToList());
                    DA.SetDataList(8, u2.ToList());
                    DA.SetDataList(9, u3.ToList());
                    DA.SetDataList(10, r1.ToList());
                    DA.SetDataList(11, r2.ToList());
                    DA.SetDataList(12, r3.ToList());
                    break;
                // Same flow again, with the acceleration results call and acceleration units for
                // U1 to U3.
                case Mode.JointAccelerations:
                    DA.GetData<string>(1, ref name);
                    DA.GetData<int>(2, ref itemTypeInt);
                    DA.GetDataList(3, loadCaseComboName);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadCaseComboName.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadCaseComboName[j], true);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadCaseComboName[j], true);
                        }
                    }
                    ret = Utilities.SapModel.Results.JointAcc(name, (EvteLin.eItemTypeElm)itemTypeInt, ref numberResults, ref obj, ref elm, ref loadCase, ref stepType, ref stepNum, ref u1, ref u2, ref u3, ref r1, ref r2, ref r3);
                    Utilities.CheckRet(ret);
                    Utilities.ConvertFromDefaultUnits(ref u1, Utilities.Unit.AccelerationTrans);
                    Utilities.ConvertFromDefaultUnits(ref u2, Utilities.Unit.AccelerationTrans);
                    Utilities.ConvertFromDefaultUnits(ref u3, Utilities.Unit.AccelerationTrans);
                    Utilities.ConvertFromDefaultUnits(ref r1, Utilities.Unit.RotationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r2, Utilities.Unit.RotationalDispl);
                    Utilities.ConvertFromDefaultUnits(ref r3, Utilities.Unit.RotationalDispl);
                    DA.SetData(0, ret);
                    DA.SetData(1, numberResults);
                    DA.SetDataList(2, obj.ToList());
                    DA.SetDataList(3, elm.ToList());
                    DA.SetDataList(4, loadCase.ToList());
                    DA.SetDataList(5, stepType.ToList());
                    DA.SetDataList(6, stepNum.ToList());
                    DA.SetDataList(7, u1.ToList());
                    DA.SetDataList(8, u2.ToList());
                    DA.SetDataList(9, u3.ToList());
                    DA.SetDataList(10, r1.ToList());
                    DA.SetDataList(11, r2.ToList());
                    DA.SetDataList(12, r3.ToList());
                    break;
                // Story drift takes no Name or ItemType, so the query depends only on the model
                // and on the selected cases and combos.
                case Mode.StoryDrift:
                    // Index 1 here, because story drift registers LoadCaseComboName second.
                    DA.GetDataList(1, loadCaseComboName);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadCaseComboName.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadCaseComboName[j], true);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadCaseComboName[j], true);
                        }
                    }
                    // Fills one entry per result for story, load case, step type, step number,
                    // direction, drift, label and the x, y, z position.
                    ret = Utilities.SapModel.Results.StoryDrifts(ref numberResults, ref story, ref loadCase, ref stepType, ref stepNum, ref direction, ref drift, ref label, ref x, ref y, ref z);
                    Utilities.CheckRet(ret);
                    // Only the coordinates are converted; drift values go out as the model
                    // returned them.
                    Utilities.ConvertFromDefaultUnits(ref x, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref y, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref z, Utilities.Unit.AbsoluteDistance);
                    // Collects the points that output 9 receives in place of the separate x, y and
                    // z arrays.
                    var points = new List<Point3d>();
                    // Builds one point per result by reading x, y and z at the same index, so all
                    // three arrays must hold at least numberResults entries. With zero results the
                    // list stays empty.
                    for (int j = 0; j < numberResults; j++)
                    {
                        var point = new Point3d(x[j], y[j], z[j]);
                        points.Add(point);
                    }
                    DA.SetData(0, ret);
                    DA.SetData(1, numberResults);
                    DA.SetDataList(2, story.ToList());
                    DA.SetDataList(3, loadCase.ToList());
                    DA.SetDataList(4, stepType.ToList());
                    DA.SetDataList(5, stepNum.ToList());
                    DA.SetDataList(6, direction.ToList());
                    DA.SetDataList(7, drift.ToList());
                    DA.SetDataList(8, label.ToList());
                    DA.SetDataList(9, points);
                    break;
            }

            // Counts this completed iteration so that later iterations skip the output selection
            // step.
            i += 1;
        }

        /// <summary>
        /// Loads the resource bitmap and calls MakeTransparent on it each time the icon is read.
        /// </summary>
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var icon = Properties.Resources.DrawJointObjects;
                icon.MakeTransparent();
                return icon;
            }
        }

        public override Guid ComponentGuid
        {
            // Fixed identifier for the component type. Grasshopper uses it to match saved
            // components, so changing it stops existing files from loading this component.
            get { return new Guid("0e296edc-4c84-457e-848f-bbf0b9954e63"); }
        }

        /// <summary>
        /// Run? input, at index 0 in every mode. It is required and defaults to false, so a new
        /// component makes no model calls until it is set to true.
        /// </summary>
        internal static IGH_Param vm()
        {
            var f = new Param_Boolean
            {
                Name = "Run?",
                NickName = "R?",
                Description = "Run?",
                Access = GH_ParamAccess.item,
                Optional = false
            };
            f.SetPersistentData(false);
            return f;
        }

        /// <summary>
        /// Optional single name input, used together with ItemType in the three joint modes.
        /// </summary>
        internal static IGH_Param vn()
        {
            var p = new Param_String
            {
                Name = "Name",
                NickName = "N",
                Description = "The name of an existing object or group depending on the value of the ItemType item.",
                Access = GH_ParamAccess.item,
                Optional = true
            };
            return p;
        }

        /// <summary>
        /// ItemType input. Its named values present the four choices as the integers 0 to 3, which
        /// SolveInstance casts to the model's item type enumeration.
        /// </summary>
        internal static IGH_Param vo()
        {
            var p = new Param_Integer
            {
                Name = "ItemType",
                NickName = "IT",
                Description = "This is one of the following items in the eItemTypeElm enumeration. If this item is ObjectElm, the result request is for the point element corresponding to the point object specified by the Name item. If this item is Element, the result request is for the point element specified by the Name item. If this item is GroupElm, the result request is for all point elements directly or indirectly specified in the group specified by the Name item. If this item is SelectionElm, the result request is for all point elements directly or indirectly selected and the Name item is ignored.",
                Access = GH_ParamAccess.item,
                Optional = true
            };
            p.AddNamedValue("ObjectElm, 0", 0);
            p.AddNamedValue("Element, 1", 1);
            p.AddNamedValue("GroupElm, 2", 2);
            p.AddNamedValue("SelectionElm, 3", 3);
            // Defaults to 0, the ObjectElm choice, so a name alone is enough to query a single
            // object.
            p.SetPersistentData(0);
            return p;
        }

        /// <summary>
        /// Ret output, carrying the return code of the model call at index 0 in every mode.
        /// </summary>
        internal static IGH_Param vp()
        {
            var p = new Param_Integer
            {
                Name = "Ret",
                NickName = "R",
                Description = "Ret",
                Access = GH_ParamAccess.item
            };
            return p;
        }

        /// <summary>
        /// Number of results reported by the model; in story drift mode it also bounds the point
        /// loop.
        /// </summary>
        internal static IGH_Param vq()
        {
            var p = new Param_Integer
            {
                Name = "NumberResults",
                NickName = "NR",
                Description = "NumberResults",
                Access = GH_ParamAccess.item
            };
            return p;
        }

        internal static IGH_Param vr()
        {
            var p = new Param_String
            {
                Name = "Obj",
                NickName = "O",
                Description = "This is a list that includes the line object name associated with each result, if any.",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param vs()
        {
            var p = new Param_String
            {
                Name = "Elm",
                NickName = "E",
                Description = "This is a list that includes the line element name associated with each result.",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param vt()
        {
            var p = new Param_String
            {
                Name = "LoadCase",
                NickName = "LC",
                Description = "This is a list that includes the name of the analysis case or load combination associated with each result.",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param vu()
        {
            var p = new Param_String
            {
                Name = "StepType",
                NickName = "ST",
                Description = "This is a list that includes the step type, if any, for each result.",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        /// <summary>
        /// Step numbers are doubles, matching the double array the model fills.
        /// </summary>
        internal static IGH_Param vv()
        {
            var p = new Param_Number
            {
                Name = "StepNum",
                NickName = "SN",
                Description = "This is a list that includes the step number, if any, for each result.",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        /// <summary>
        /// U1 to U3 and R1 to R3 carry converted values, one per result, and their units depend on
        /// the selected mode.
        /// </summary>
        internal static IGH_Param vw()
        {
            var p = new Param_Number
            {
                Name = "U1",
                NickName = "U1",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param vx()
        {
            var p = new Param_Number
            {
                Name = "U2",
                NickName = "U2",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param vy()
        {
            var p = new Param_Number
            {
                Name = "U3",
                NickName = "U3",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param vz()
        {
            var p = new Param_Number
            {
                Name = "R1",
                NickName = "R1",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param wa()
        {
            var p = new Param_Number
            {
                Name = "R2",
                NickName = "R2",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param wb()
        {
            var p = new Param_Number
            {
                Name = "R3",
                NickName = "R3",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        /// <summary>
        /// Point list, registered only in story drift mode and built from the converted
        /// coordinates.
        /// </summary>
        internal static IGH_Param wc()
        {
            var p = new Param_Point
            {
                Name = "Point",
                NickName = "P",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        /// <summary>
        /// Drift values as the model returns them, with no unit conversion.
        /// </summary>
        internal static IGH_Param wd()
        {
            var p = new Param_Number
            {
                Name = "Drift",
                NickName = "D",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param we()
        {
            var p = new Param_String
            {
                Name = "Story",
                NickName = "S",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param wf()
        {
            var p = new Param_String
            {
                Name = "Direction",
                NickName = "D",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        internal static IGH_Param wg()
        {
            var p = new Param_String
            {
                Name = "Label",
                NickName = "L",
                Description = "",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        /// <summary>
        /// List of load case or combo names; it is applied to the model's output selection only in
        /// the first iteration of a solution.
        /// </summary>
        internal static IGH_Param wh()
        {
            var p = new Param_String
            {
                Name = "LoadCaseComboName",
                NickName = "LCCN",
                Description = "Sets a load case or combo selected for output flag.",
                Access = GH_ParamAccess.list
            };
            return p;
        }

        /// <summary>
        /// Stored as an int under the key "Mode", so the declared order fixes the stored numbers,
        /// from 0 for displacements to 3 for story drift. Reordering the members changes what saved
        /// values mean.
        /// </summary>
        public enum Mode
        {
            JointDisplacements,
            JointVelocities,
            JointAccelerations,
            StoryDrift
        }
    }
}
