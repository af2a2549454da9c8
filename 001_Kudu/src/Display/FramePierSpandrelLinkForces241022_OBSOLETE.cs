/*
 * Implements a hidden Grasshopper component that reads analysis results from an attached EvteLin
 * model through Utilities.SapModel and outputs them as lists. A Mode value kept in the component's
 * value table picks one of five queries: frame, frame joint, pier, spandrel or link forces.
 * Choosing a mode from the context menu rebuilds the inputs and outputs through UpdateParameters,
 * and the order of registration there fixes the data indices that SolveInstance reads and writes.
 * Each solution first runs BeforeSolveInstance, which resets the iteration counter. SolveInstance
 * then runs once per data iteration: it selects the requested cases and combos on the first
 * iteration, calls the query, converts forces, moments and stations from the model's default units
 * and writes each array to its output. AfterSolveInstance runs last.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;

using Grasshopper.Kernel;
using Kudu.Properties;

using EvteLin;


namespace Kudu.Display
{
    /// <summary>
    /// Frame Force display.
    /// </summary>
    public class FramePierSpandrelLinkForces241022_OBSOLETE : GH_Component
    {
        #region Members
        /// <summary>
        /// Counts the SolveInstance calls in the current solution that got past the Run and
        /// conversion-factor checks. BeforeSolveInstance sets it to zero and the end of
        /// SolveInstance adds one, so the blocks guarded by i == 0 run on the first such call only.
        /// For example, with three data iterations and Run true, the case and combo selection
        /// happens in the first iteration and the other two query with that same selection.
        /// </summary>
        private int i;
        #endregion


        #region (De)Constructor
        /// <summary>
        /// Create a new instance of FramePierSpandrelLinkForces241022_OBSOLETE.
        /// </summary>
        public FramePierSpandrelLinkForces241022_OBSOLETE()
            : base("Frame/Pier/Spandrel/Link Forces*",
                  "FrmPrSpndrlLnkFrcs*",
                  "EvteLin.SapModel.AnalysisResults.",
                  "Kudu", "+Display")
        {
            // Get the document unit system name
            string docUnitSystemName = Utilities.GetRhinoDocUnitSystemName();
        }
        #endregion


        #region Inputs / Outputs
        public override GH_Exposure Exposure
        {
            // Hidden keeps the component out of the toolbar panels, while instances already placed
            // in a document still load and solve.
            get { return GH_Exposure.hidden; }
        }


        /// <summary>
        /// Ignores pManager and builds both sides through UpdateParameters for the stored mode.
        /// UpdateParameters clears and re-registers inputs and outputs together, so this call and
        /// the one in RegisterOutputParams each produce the same complete set.
        /// </summary>
        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            this.UpdateParameters(GetMode());
        }

        /// <summary>
        /// Repeats the full rebuild, so after construction the parameters are those of the stored
        /// mode, or of FrameForces when nothing is stored yet.
        /// </summary>
        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            this.UpdateParameters(GetMode());
        }

        /// <summary>
        /// Replaces every input and output with the set for the given mode. The order of the
        /// Register calls in each case fixes the indices that SolveInstance passes to DA.GetData
        /// and DA.SetData. Adding, removing or moving a parameter here therefore needs the matching
        /// index change in that mode's branch of SolveInstance. Each mode puts Run at input 0.
        /// </summary>
        private void UpdateParameters(Mode mode)
        {
            switch (mode)
            {
                // FrameForces has four inputs (Run, Name, ItemType, LoadCaseComboName) and fifteen
                // outputs. It is the only mode with the ObjSta and ElmSta station outputs, at
                // indices 3 and 5.
                case Mode.FrameForces:
                    // Clearing first makes each mode start from an empty parameter list. The
                    // parameter objects registered below are newly created, so the new inputs
                    // carry no wires over from the previous mode.
                    this.Params.Clear();
                    this.Params.RegisterInputParam(ParamRun());
                    this.Params.RegisterInputParam(ParamName());
                    this.Params.RegisterInputParam(ParamItemType());
                    this.Params.RegisterInputParam(ParamLoadCaseComboName());
                    this.Params.RegisterOutputParam(ParamRet());
                    this.Params.RegisterOutputParam(ParamNumberResults());
                    this.Params.RegisterOutputParam(ParamObj());
                    this.Params.RegisterOutputParam(ParamObjSta());
                    this.Params.RegisterOutputParam(ParamElm());
                    this.Params.RegisterOutputParam(ParamElmSta());
                    this.Params.RegisterOutputParam(ParamLoadCase());
                    this.Params.RegisterOutputParam(ParamStepType());
                    this.Params.RegisterOutputParam(ParamStepNum());
                    this.Params.RegisterOutputParam(ParamP());
                    this.Params.RegisterOutputParam(ParamV2());
                    this.Params.RegisterOutputParam(ParamV3());
                    this.Params.RegisterOutputParam(ParamT());
                    this.Params.RegisterOutputParam(ParamM2());
                    this.Params.RegisterOutputParam(ParamM3());
                    break;
                // FrameJointForces has the same inputs and fourteen outputs. PointElm takes the
                // place of the stations, and F1, F2, F3, M1, M2, M3 sit at indices 8 to 13.
                case Mode.FrameJointForces:
                    this.Params.Clear();
                    this.Params.RegisterInputParam(ParamRun());
                    this.Params.RegisterInputParam(ParamName());
                    this.Params.RegisterInputParam(ParamItemType());
                    this.Params.RegisterInputParam(ParamLoadCaseComboName());
                    this.Params.RegisterOutputParam(ParamRet());
                    this.Params.RegisterOutputParam(ParamNumberResults());
                    this.Params.RegisterOutputParam(ParamObj());
                    this.Params.RegisterOutputParam(ParamElm());
                    this.Params.RegisterOutputParam(ParamPointElm());
                    this.Params.RegisterOutputParam(ParamLoadCase());
                    this.Params.RegisterOutputParam(ParamStepType());
                    this.Params.RegisterOutputParam(ParamStepNum());
                    this.Params.RegisterOutputParam(ParamF1());
                    this.Params.RegisterOutputParam(ParamF2());
                    this.Params.RegisterOutputParam(ParamF3());
                    this.Params.RegisterOutputParam(ParamM1());
                    this.Params.RegisterOutputParam(ParamM2());
                    this.Params.RegisterOutputParam(ParamM3());
                    break;
                // PierForces has no Name or ItemType input, so LoadCaseComboName becomes input 1.
                // Its twelve outputs report story, pier name and Location instead of object and
                // element names.
                case Mode.PierForces:
                    this.Params.Clear();
                    this.Params.RegisterInputParam(ParamRun());
                    this.Params.RegisterInputParam(ParamLoadCaseComboName());
                    this.Params.RegisterOutputParam(ParamRet());
                    this.Params.RegisterOutputParam(ParamNumberResults());
                    this.Params.RegisterOutputParam(ParamStoryName());
                    this.Params.RegisterOutputParam(ParamPierName());
                    this.Params.RegisterOutputParam(ParamLoadCase());
                    this.Params.RegisterOutputParam(ParamLocation());
                    this.Params.RegisterOutputParam(ParamP());
                    this.Params.RegisterOutputParam(ParamV2());
                    this.Params.RegisterOutputParam(ParamV3());
                    this.Params.RegisterOutputParam(ParamT());
                    this.Params.RegisterOutputParam(ParamM2());
                    this.Params.RegisterOutputParam(ParamM3());
                    break;
                // Mirrors PierForces, with SpandrelName at output 3 in place of PierName.
                case Mode.SpandrelForces:
                    this.Params.Clear();
                    this.Params.RegisterInputParam(ParamRun());
                    this.Params.RegisterInputParam(ParamLoadCaseComboName());
                    this.Params.RegisterOutputParam(ParamRet());
                    this.Params.RegisterOutputParam(ParamNumberResults());
                    this.Params.RegisterOutputParam(ParamStoryName());
                    this.Params.RegisterOutputParam(ParamSpandrelName());
                    this.Params.RegisterOutputParam(ParamLoadCase());
                    this.Params.RegisterOutputParam(ParamLocation());
                    this.Params.RegisterOutputParam(ParamP());
                    this.Params.RegisterOutputParam(ParamV2());
                    this.Params.RegisterOutputParam(ParamV3());
                    this.Params.RegisterOutputParam(ParamT());
                    this.Params.RegisterOutputParam(ParamM2());
                    this.Params.RegisterOutputParam(ParamM3());
                    break;
                // LinkForces uses the FrameJointForces layout for the inputs and for outputs 0 to
                // 7, then puts P, V2, V3, T, M2 and M3 at 8 to 13.
                case Mode.LinkForces:
                    this.Params.Clear();
                    this.Params.RegisterInputParam(ParamRun());
                    this.Params.RegisterInputParam(ParamName());
                    this.Params.RegisterInputParam(ParamItemType());
                    this.Params.RegisterInputParam(ParamLoadCaseComboName());
                    this.Params.RegisterOutputParam(ParamRet());
                    this.Params.RegisterOutputParam(ParamNumberResults());
                    this.Params.RegisterOutputParam(ParamObj());
                    this.Params.RegisterOutputParam(ParamElm());
                    this.Params.RegisterOutputParam(ParamPointElm());
                    this.Params.RegisterOutputParam(ParamLoadCase());
                    this.Params.RegisterOutputParam(ParamStepType());
                    this.Params.RegisterOutputParam(ParamStepNum());
                    this.Params.RegisterOutputParam(ParamP());
                    this.Params.RegisterOutputParam(ParamV2());
                    this.Params.RegisterOutputParam(ParamV3());
                    this.Params.RegisterOutputParam(ParamT());
                    this.Params.RegisterOutputParam(ParamM2());
                    this.Params.RegisterOutputParam(ParamM3());
                    break;
                // A mode value outside the enum registers nothing and clears nothing, so whatever
                // parameters already exist are left in place.
                default:
                    break;
            }
            // Called after every case, including default, to tell Grasshopper that the parameter
            // list may have changed.
            this.Params.OnParametersChanged();
        }
        #endregion


        #region (De)selection
        /// <summary>
        /// Reads the integer stored under the key "Mode" and returns FrameForces (0) when nothing
        /// has been stored. The cast has no range check, so a stored 7 would yield an undefined
        /// Mode that matches no case in any switch of this class.
        /// </summary>
        private Mode GetMode()
        {
            return (Mode)GetValue("Mode", (int)Mode.FrameForces);
        }

        public static IEnumerable<T> GetEnumValues<T>()
        {
            // Enum.GetValues returns the values in numeric order, so for Mode this gives 0 to 4,
            // which is the order the context menu lists them in.
            return Enum.GetValues(typeof(T)).Cast<T>();
        }

        /// <summary>
        /// Menu label and component message for each mode; null for a value outside the enum.
        /// </summary>
        private static string GetModeName(Mode mode)
        {
            switch (mode)
            {
                case Mode.FrameForces:
                    return "Frame Forces";
                case Mode.FrameJointForces:
                    return "Frame Joint Forces";
                case Mode.PierForces:
                    return "Pier Forces";
                case Mode.SpandrelForces:
                    return "Spandrel Forces";
                case Mode.LinkForces:
                    return "LinkForces";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Tooltip text for each mode's menu item, naming the EvteLin result call that the mode
        /// makes; null outside the enum.
        /// </summary>
        private static string GetModeDescription(Mode mode)
        {
            switch (mode)
            {
                case Mode.FrameForces:
                    return "EvteLin.SapModel.AnalysisResults.FrameForce(). Reports the frame forces for the specified line elements.";
                case Mode.FrameJointForces:
                    return "EvteLin.SapModel.AnalysisResults.FrameJointForce(). Reports the frame joint forces for the point elements at each end of the specified line elements.";
                case Mode.PierForces:
                    return "EvteLin.SapModel.AnalysisResults.PierForce(). Retrieves pier forces for any defined pier objects in the model.";
                case Mode.SpandrelForces:
                    return "EvteLin.SapModel.AnalysisResults.SpandrelForce(). Retrieves spandrel forces for any defined spandrel objects in the model.";
                case Mode.LinkForces:
                    return "EvteLin.SapModel.AnalysisResults.LinkForce(). Reports the link forces at the point elements at the ends of the specified link elements.";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Adds one checkable item per Mode to the component's context menu and ticks the current
        /// one. All items share the handler Menu_changeMode.
        /// </summary>
        protected override void AppendAdditionalComponentMenuItems(System.Windows.Forms.ToolStripDropDown menu)
        {
            Mode m = GetMode();
            foreach (Mode e in GetEnumValues<Mode>())
            {
                var item = Menu_AppendItem(menu, GetModeName(e), Menu_changeMode, true, m == e);
                // The null-coalescing guard turns the null description of an undefined mode into
                // an empty tooltip.
                item.ToolTipText = GetModeDescription(e) ?? "";
                // The Tag carries the Mode so that the shared handler can tell which item was
                // clicked.
                item.Tag = e;
            }
        }

        /// <summary>
        /// Writes the mode as an integer under "Mode", the key GetMode reads back. Stored numbers
        /// map back to modes by value, so renumbering Mode would change what existing stored values
        /// mean.
        /// </summary>
        private void SetMode(Mode mode)
        {
            SetValue("Mode", (int)mode);
        }

        /// <summary>
        /// Handles a click on any mode item. Clicking the mode that is already active returns
        /// before any undo record is taken or anything changes.
        /// </summary>
        private void Menu_changeMode(object sender, EventArgs e)
        {
            Mode m1 = GetMode();
            // The sender is the ToolStripMenuItem built in AppendAdditionalComponentMenuItems, and
            // its Tag holds the Mode that item stands for.
            Mode m2 = (Mode)(((System.Windows.Forms.ToolStripMenuItem)sender).Tag);
            if (m1 == m2) return;

            // The undo record is taken first, while the component still has its old mode and
            // parameters.
            RecordUndoEvent("Change mode");
            // Parameters are rebuilt from the clicked mode before it is stored, because
            // UpdateParameters takes the mode as an argument rather than reading it through
            // GetMode.
            this.UpdateParameters(m2);
            SetMode(m2);
            // Within this class, Message is set only here, when the mode changes.
            Message = GetModeName(m2);
            // Passing true triggers an immediate recompute, and SolveInstance then reads its
            // inputs at the new mode's indices.
            ExpireSolution(true);
        }
        #endregion


        #region Commands
        /// <summary>
        /// Together with CanRemoveParameter, answers false for every side and index, in line with a
        /// parameter set that UpdateParameters fixes per mode.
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
        /// Creates nothing, while DestroyParameter reports true and VariableParameterMaintenance
        /// does nothing, since UpdateParameters already builds each parameter completely.
        /// </summary>
        public IGH_Param CreateParameter(GH_ParameterSide side, int index)
        {
            return null;
        }

        public bool DestroyParameter(GH_ParameterSide side, int index)
        {
            return true;
        }

        public void VariableParameterMaintenance()
        {

        }

        /// <summary>
        /// Runs once per solution, before any data iteration.
        /// </summary>
        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            // Registers this component with Utilities before conversion factors are set or the
            // model is queried in this solution.
            Utilities.SetGH_ActiveObject(this);
            // When the conversion factors cannot be set, the method returns here, so i is set to
            // zero only after the factors are in place.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }
            // Starting each solution at zero makes the next SolveInstance call that passes its
            // checks redo the case and combo selection.
            i = 0;
        }

        /// <summary>
        /// Runs after all iterations, including when SolveInstance returned early. It calls
        /// SetSapModelTempPresentUnits only while Utilities reports an attached model.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            if (Utilities.IsAttached() == true)
            {
                Utilities.SetSapModelTempPresentUnits();
            }
        }

        /// <summary>
        /// Called once per data iteration. Unless Run is true and the conversion factors can be
        /// set, it returns without querying the model, setting outputs or advancing i. The stored
        /// mode picks the branch, and each branch reads and writes at the indices that
        /// UpdateParameters registered for that mode.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool RUN = false;
            // GetData returns false when Run has no value. Run's persistent value is false, so an
            // untouched component stops at the check below.
            if (!DA.GetData(0, ref RUN)) return;
            if (!RUN)
            {
                return;
            }
            // Checked again in every iteration, because the query results below are converted with
            // these factors.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            // Every result array starts empty and is passed by ref for the EvteLin call to fill.
            // Arrays that the chosen mode's call does not take stay empty and are never written to
            // an output.
            int RET = 0;
            string ELM = null;
            int NUMR = 0;
            int ANALTYPE = 0;
            string[] OBJNAME = new string[0];
            string[] ELEMNAME = new string[0];
            string[] STORYNAME = new string[0];
            string[] LOC = new string[0];
            string[] LOADCASE = new string[0];
            string[] STEPTYPE = new string[0];
            double[] STEPNUM = new double[0];
            double[] P = new double[0];
            double[] V2 = new double[0];
            double[] V3 = new double[0];
            double[] T = new double[0];
            double[] M2 = new double[0];
            double[] M3 = new double[0];
            double[] F1 = new double[0];
            double[] F2 = new double[0];
            double[] F3 = new double[0];
            double[] M1 = new double[0];
            double[] OBJSTA = new double[0];
            double[] ELMSTA = new double[0];
            string[] PRELM = new string[0];
            string[] PIERNAME = new string[0];
            string[] SPANDRELNAME = new string[0];
            // Filled from the LoadCaseComboName input. If that input is unwired the list stays
            // empty, and the first iteration then deselects everything and selects nothing.
            List<string> LOADCASECOMBONAME = new List<string>();

            switch (GetMode())
            {
                case Mode.FrameForces:
                    // Name and ItemType are read without checking the return value. An unwired
                    // Name leaves ELM null, and ItemType falls back to its persistent 0.
                    DA.GetData(1, ref ELM);
                    DA.GetData(2, ref ANALTYPE);
                    DA.GetDataList(3, LOADCASECOMBONAME);
                    // Only the first counted iteration of a solution changes which cases and
                    // combos are selected for output. Later iterations query with that same
                    // selection, so a different LoadCaseComboName list on a later iteration has no
                    // effect.
                    if (i == 0)
                    {
                        // Deselecting first makes the selection exactly the names in the list,
                        // rather than adding them to whatever was selected before.
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < LOADCASECOMBONAME.Count(); j++)
                        {
                            // Each name is offered both as an analysis case and as a combination,
                            // so a single list can mix the two kinds.
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(LOADCASECOMBONAME[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(LOADCASECOMBONAME[j]);
                        }
                    }
                    // The integer item type is cast straight to `eItemTypeElm`. The named values
                    // 0 to 3 on the ItemType input are the only ones the input offers.
                    RET = Utilities.SapModel.Results.FrameForce(ELM, (eItemTypeElm)ANALTYPE, ref NUMR, ref OBJNAME, ref OBJSTA, ref ELEMNAME, ref ELMSTA, ref LOADCASE, ref STEPTYPE, ref STEPNUM, ref P, ref V2, ref V3, ref T, ref M2, ref M3);
                    // CheckRet receives the return code before any conversion, and RET is also
                    // written to output 0.
                    Utilities.CheckRet(RET);
                    // Stations are converted as absolute distances, P, V2 and V3 as force, and T,
                    // M2 and M3 as moment; each array is replaced through ref. StepNum is passed
                    // through unconverted.
                    Utilities.ConvertFromDefaultUnits(ref ELMSTA, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref OBJSTA, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref P, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V2, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V3, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref T, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M2, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M3, Utilities.Unit.Moment);
                    // Indices follow the FrameForces registration: 0 Ret, 1 NumberResults, 2 to 5
                    // the object and element names and stations, 6 to 8 case and step data, and 9
                    // to 14 the six force components.
                    DA.SetData(0, RET);
                    DA.SetData(1, NUMR);
                    DA.SetDataList(2, OBJNAME.ToList());
                    DA.SetDataList(3, OBJSTA.ToList());
                    DA.SetDataList(4, ELEMNAME.ToList());
                    DA.SetDataList(5, ELMSTA.ToList());
                    DA.SetDataList(6, LOADCASE.ToList());
                    DA.SetDataList(7, STEPTYPE.ToList());
                    DA.SetDataList(8, STEPNUM.ToList());
                    DA.SetDataList(9, P.ToList());
                    DA.SetDataList(10, V2.ToList());
                    DA.SetDataList(11, V3.ToList());
                    DA.SetDataList(12, T.ToList());
                    DA.SetDataList(13, M2.ToList());
                    DA.SetDataList(14, M3.ToList());
                    break;
                case Mode.FrameJointForces:
                    // Reads the same three inputs as FrameForces, at indices 1 to 3.
                    DA.GetData(1, ref ELM);
                    DA.GetData(2, ref ANALTYPE);
                    DA.GetDataList(3, LOADCASECOMBONAME);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < LOADCASECOMBONAME.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(LOADCASECOMBONAME[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(LOADCASECOMBONAME[j]);
                        }
                    }
                    // PRELM receives the point element names. This query returns no station
                    // arrays, so only the six joint components are converted.
                    RET = Utilities.SapModel.Results.FrameJointForce(ELM, (eItemTypeElm)ANALTYPE, ref NUMR, ref OBJNAME, ref ELEMNAME, ref PRELM, ref LOADCASE, ref STEPTYPE, ref STEPNUM, ref F1, ref F2, ref F3, ref M1, ref M2, ref M3);
                    Utilities.CheckRet(RET);
                    Utilities.ConvertFromDefaultUnits(ref F1, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref F2, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref F3, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref M1, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M2, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M3, Utilities.Unit.Moment);
                    // Indices match the FrameJointForces registration, with PointElm at 4 and F1
                    // to M3 at 8 to 13.
                    DA.SetData(0, RET);
                    DA.SetData(1, NUMR);
                    DA.SetDataList(2, OBJNAME.ToList());
                    DA.SetDataList(3, ELEMNAME.ToList());
                    DA.SetDataList(4, PRELM.ToList());
                    DA.SetDataList(5, LOADCASE.ToList());
                    DA.SetDataList(6, STEPTYPE.ToList());
                    DA.SetDataList(7, STEPNUM.ToList());
                    DA.SetDataList(8, F1.ToList());
                    DA.SetDataList(9, F2.ToList());
                    DA.SetDataList(10, F3.ToList());
                    DA.SetDataList(11, M1.ToList());
                    DA.SetDataList(12, M2.ToList());
                    DA.SetDataList(13, M3.ToList());
                    break;
                case Mode.PierForces:
                    // Pier mode has no Name or ItemType input, so the case and combo list is read
                    // from input 1.
                    DA.GetDataList(1, LOADCASECOMBONAME);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < LOADCASECOMBONAME.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(LOADCASECOMBONAME[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(LOADCASECOMBONAME[j]);
                        }
                    }
                    // PierForce takes no name or item-type argument, so this mode has nothing that
                    // narrows which piers are reported.
                    RET = Utilities.SapModel.Results.PierForce(ref NUMR, ref STORYNAME, ref PIERNAME, ref LOADCASE, ref LOC, ref P, ref V2, ref V3, ref T, ref M2, ref M3);
                    Utilities.CheckRet(RET);
                    // Only forces and moments are converted; the story, pier, case and location
                    // arrays are text.
                    Utilities.ConvertFromDefaultUnits(ref P, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V2, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V3, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref T, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M2, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M3, Utilities.Unit.Moment);
                    DA.SetData(0, RET);
                    DA.SetData(1, NUMR);
                    // StoryName, PierName, LoadCase and Location go to outputs 2 to 5 and the six
                    // components to 6 to 11, as registered for PierForces.
                    DA.SetDataList(2, STORYNAME.ToList());
                    DA.SetDataList(3, PIERNAME.ToList());
                    DA.SetDataList(4, LOADCASE.ToList());
                    DA.SetDataList(5, LOC.ToList());
                    DA.SetDataList(6, P.ToList());
                    DA.SetDataList(7, V2.ToList());
                    DA.SetDataList(8, V3.ToList());
                    DA.SetDataList(9, T.ToList());
                    DA.SetDataList(10, M2.ToList());
                    DA.SetDataList(11, M3.ToList());
                    break;
                case Mode.SpandrelForces:
                    DA.GetDataList(1, LOADCASECOMBONAME);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < LOADCASECOMBONAME.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(LOADCASECOMBONAME[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(LOADCASECOMBONAME[j]);
                        }
                    }
                    // SpandrelForce takes the same argument layout as PierForce, with SPANDRELNAME
                    // in place of PIERNAME, and its results go to the same output indices.
                    RET = Utilities.SapModel.Results.SpandrelForce(ref NUMR, ref STORYNAME, ref SPANDRELNAME, ref LOADCASE, ref LOC, ref P, ref V2, ref V3, ref T, ref M2, ref M3);
                    Utilities.CheckRet(RET);
                    Utilities.ConvertFromDefaultUnits(ref P, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V2, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V3, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref T, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M2, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M3, Utilities.Unit.Moment);
                    DA.SetData(0, RET);
                    DA.SetData(1, NUMR);
                    DA.SetDataList(2, STORYNAME.ToList());
                    DA.SetDataList(3, SPANDRELNAME.ToList());
                    DA.SetDataList(4, LOADCASE.ToList());
                    DA.SetDataList(5, LOC.ToList());
                    DA.SetDataList(6, P.ToList());
                    DA.SetDataList(7, V2.ToList());
                    DA.SetDataList(8, V3.ToList());
                    DA.SetDataList(9, T.ToList());
                    DA.SetDataList(10, M2.ToList());
                    DA.SetDataList(11, M3.ToList());
                    break;
                case Mode.LinkForces:
                    DA.GetData(1, ref ELM);
                    DA.GetData(2, ref ANALTYPE);
                    DA.GetDataList(3, LOADCASECOMBONAME);
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < LOADCASECOMBONAME.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(LOADCASECOMBONAME[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(LOADCASECOMBONAME[j]);
                        }
                    }
                    // LinkForce takes the frame joint argument layout but returns P, V2, V3, T, M2
                    // and M3 instead of F1 to M3. PRELM again receives the point element names.
                    RET = Utilities.SapModel.Results.LinkForce(ELM, (eItemTypeElm)ANALTYPE, ref NUMR, ref OBJNAME, ref ELEMNAME, ref PRELM, ref LOADCASE, ref STEPTYPE, ref STEPNUM, ref P, ref V2, ref V3, ref T, ref M2, ref M3);
                    Utilities.CheckRet(RET);
                    Utilities.ConvertFromDefaultUnits(ref P, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V2, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref V3, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref T, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M2, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref M3, Utilities.Unit.Moment);
                    DA.SetData(0, RET);
                    DA.SetData(1, NUMR);
                    DA.SetDataList(2, OBJNAME.ToList());
                    DA.SetDataList(3, ELEMNAME.ToList());
                    DA.SetDataList(4, PRELM.ToList());
                    DA.SetDataList(5, LOADCASE.ToList());
                    DA.SetDataList(6, STEPTYPE.ToList());
                    DA.SetDataList(7, STEPNUM.ToList());
                    // The six link components go to outputs 8 to 13, the slots that hold F1 to M3
                    // in FrameJointForces.
                    DA.SetDataList(8, P.ToList());
                    DA.SetDataList(9, V2.ToList());
                    DA.SetDataList(10, V3.ToList());
                    DA.SetDataList(11, T.ToList());
                    DA.SetDataList(12, M2.ToList());
                    DA.SetDataList(13, M3.ToList());
                    break;
            }

            // Reached after any query branch, and also when the mode matches no case. This
            // increment is what keeps the selection step from running again for the rest of the
            // solution.
            i += 1;
        }
        #endregion


        #region Properties
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var icon = Resources.DisplayFramePierSpandrelLinkForces;
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Grasshopper identifies this component type in saved documents by this GUID, so it must
        /// stay unchanged for existing definitions to keep loading it.
        /// </summary>
        public override Guid ComponentGuid
        {
            get { return new Guid("{83017528-FFE0-4971-A5C3-159B34211CCE}"); }
        }
        #endregion


        #region Input/Output Parameters
        /// <summary>
        /// Run's persistent value is false, so a new component queries nothing until Run is set or
        /// wired to true.
        /// </summary>
        internal static IGH_Param ParamRun()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Boolean();
            param.Name = "Run?";
            param.NickName = "R?";
            param.Description = "Run?";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.item;
            param.Optional = false;
            param.SetPersistentData(false);
            return param;
        }
        /// <summary>
        /// Optional; when it is unwired, SolveInstance passes a null name to the frame, frame joint
        /// and link queries.
        /// </summary>
        internal static IGH_Param ParamName()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "Name";
            param.NickName = "N";
            param.Description = "The name of an existing object or group depending on the value of the ItemType item.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.item;
            param.Optional = true;
            return param;
        }
        /// <summary>
        /// The values 0 to 3 are passed on cast to `eItemTypeElm`. 0 is also the persistent
        /// default, so an unwired input means ObjectElm.
        /// </summary>
        internal static IGH_Param ParamItemType()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Integer();
            param.Name = "ItemType";
            param.NickName = "IT";
            param.Description = "This is one of the following items in the eItemTypeElm enumeration. If this item is ObjectElm, the result request is for the element corresponding to the object specified by the Name item. If this item is Element, the result request is for the element specified by the Name item. If this item is GroupElm, the result request is for all elements directly or indirectly specified in the group specified by the Name item. If this item is SelectionElm, the result request is for all elements directly or indirectly selected and the Name item is ignored.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.item;
            param.Optional = true;
            // Each named value labels one eItemTypeElm member with its integer, the same integer
            // that SolveInstance casts back to the enum.
            param.AddNamedValue("ObjectElm, 0", 0);
            param.AddNamedValue("Element, 1", 1);
            param.AddNamedValue("GroupElm, 2", 2);
            param.AddNamedValue("SelectionElm, 3", 3);
            param.SetPersistentData(0);
            return param;
        }
        /// <summary>
        /// Ret carries the query's return code and NumberResults the count that the query reports;
        /// both are single items rather than lists.
        /// </summary>
        internal static IGH_Param ParamRet()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Integer();
            param.Name = "Ret";
            param.NickName = "R";
            param.Description = "Ret";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.item;
            return param;
        }
        internal static IGH_Param ParamNumberResults()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Integer();
            param.Name = "NumberResults";
            param.NickName = "NR";
            param.Description = "NumberResults";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.item;
            return param;
        }
        /// <summary>
        /// The list outputs below are shared by several modes. Each factory is called afresh
        /// whenever a mode registers it, so every rebuild gets new parameter instances.
        /// </summary>
        internal static IGH_Param ParamObj()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "Obj";
            param.NickName = "O";
            param.Description = "This is a list that includes the line object name associated with each result, if any.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// ObjSta and ElmSta are registered only in FrameForces, and SolveInstance converts their
        /// values as absolute distances.
        /// </summary>
        internal static IGH_Param ParamObjSta()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "ObjSta";
            param.NickName = "OS";
            param.Description = "This is a list that includes the distance measured from the I-end of the line object to the result location.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamElm()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "Elm";
            param.NickName = "E";
            param.Description = "This is a list that includes the line element name associated with each result.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamElmSta()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "ElmSta";
            param.NickName = "ES";
            param.Description = "This is a list that includes the distance measured from the I-end of the line element to the result location.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// LoadCase is written in every mode: at index 6 for FrameForces, 5 for FrameJointForces
        /// and LinkForces, and 4 for PierForces and SpandrelForces.
        /// </summary>
        internal static IGH_Param ParamLoadCase()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "LoadCase";
            param.NickName = "LC";
            param.Description = "This is a list that includes the name of the analysis case or load combination associated with each result.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamStepType()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "StepType";
            param.NickName = "ST";
            param.Description = "This is a list that includes the step type, if any, for each result.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// StepNum is a number list that SolveInstance writes without unit conversion.
        /// </summary>
        internal static IGH_Param ParamStepNum()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "StepNum";
            param.NickName = "SN";
            param.Description = "This is a list that includes the step number, if any, for each result.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// [F] and [FL] in these descriptions match the conversions in SolveInstance: these lists
        /// go through Utilities.Unit.Force and Utilities.Unit.Moment respectively.
        /// </summary>
        internal static IGH_Param ParamP()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "P";
            param.NickName = "P";
            param.Description = "This is a list of the axial force for each result. [F].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }

        internal static IGH_Param ParamV2()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "V2";
            param.NickName = "V2";
            param.Description = "This is a list of the shear force in the local 2 direction for each result. [F].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }

        internal static IGH_Param ParamV3()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "V3";
            param.NickName = "V3";
            param.Description = "This is a list of the shear force in the local 3 direction for each result. [F].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }

        internal static IGH_Param ParamT()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "T";
            param.NickName = "T";
            param.Description = "This is a list of the torsion for each result. [FL].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }

        internal static IGH_Param ParamM2()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "M2";
            param.NickName = "M2";
            param.Description = "This is a list of the moment about the local 2-axis for each result. [FL].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }

        internal static IGH_Param ParamM3()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "M3";
            param.NickName = "M3";
            param.Description = "This is a list of the moment about the local 3-axis for each result. [FL].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// Filled from PRELM at output 4 in FrameJointForces and LinkForces.
        /// </summary>
        internal static IGH_Param ParamPointElm()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "PointElm";
            param.NickName = "PE";
            param.Description = "This is a list that includes the point element name associated with each result.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// F1, F2, F3 and M1 are registered only in FrameJointForces, while M2 and M3 are shared
        /// with every mode.
        /// </summary>
        internal static IGH_Param ParamF1()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "F1";
            param.NickName = "F1";
            param.Description = "This is a list that includes the joint force component in the point element local 1-axis direction [F].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamF2()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "F2";
            param.NickName = "F2";
            param.Description = "This is a list that includes the joint force component in the point element local 2-axis direction [F].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamF3()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "F3";
            param.NickName = "F3";
            param.Description = "This is a list that includes the joint force component in the point element local 3-axis direction [F].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamM1()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_Number();
            param.Name = "M1";
            param.NickName = "M1";
            param.Description = "This is a list that includes the joint moment component about the point element local 1-axis. [FL].";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// StoryName, Location and the pier or spandrel name are the text outputs of the pier and
        /// spandrel modes only.
        /// </summary>
        internal static IGH_Param ParamStoryName()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "StoryName";
            param.NickName = "SN";
            param.Description = "The story name of the object.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamPierName()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "PierName";
            param.NickName = "PN";
            param.Description = "The name of the pier object.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamLocation()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "Location";
            param.NickName = "L";
            param.Description = "The location on the pier, either 'Top or 'Bottom', or spandrel, either 'Left' or 'Right', of the result being reported.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        internal static IGH_Param ParamSpandrelName()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "SpandrelName";
            param.NickName = "SN";
            param.Description = "The name of the spandrel object.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        /// <summary>
        /// List input read by every mode: at index 3 where Name and ItemType come before it, and at
        /// index 1 in the pier and spandrel modes. Its names are applied only on the first counted
        /// iteration of each solution.
        /// </summary>
        internal static IGH_Param ParamLoadCaseComboName()
        {
            var param = new Grasshopper.Kernel.Parameters.Param_String();
            param.Name = "LoadCaseComboName";
            param.NickName = "LCCN";
            param.Description = "Sets a load case or combo selected for output flag.";
            param.Access = Grasshopper.Kernel.GH_ParamAccess.list;
            return param;
        }
        #endregion


        #region Types
        /// <summary>
        /// Mode values are stored as integers through SetMode and read back in GetMode, so each
        /// member must keep its number. A new mode needs a new number, a name, a description, a
        /// parameter set in UpdateParameters and a branch in SolveInstance.
        /// </summary>
        public enum Mode
        {
            FrameForces = 0,
            FrameJointForces = 1,
            PierForces = 2,
            SpandrelForces = 3,
            LinkForces = 4
        }
        #endregion
    }
}
