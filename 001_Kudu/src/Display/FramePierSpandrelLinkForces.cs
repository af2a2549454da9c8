/*
 * When Run is true, reads analysis force results through Utilities.SapModel.Results and writes
 * them to output lists, in one of five modes: frame, frame joint, pier, spandrel or link forces.
 * The mode is an integer kept on the component under the key "Mode". Picking a mode from the
 * context menu clears and rebuilds every input and output through UpdateParameters, then
 * re-solves. Each solve reads the mode's inputs and selects the named cases and combos for output,
 * but only on the first counted solve of a solution, which the field i tracks. It then calls the
 * matching results method, converts lengths, forces and moments out of default units, and writes
 * outputs by index, so each SetData index must match the registration order UpdateParameters used
 * for that mode.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Grasshopper;
using Grasshopper.Kernel;
using Grasshopper.Kernel.Parameters;
using Grasshopper.Kernel.Types;
using Kudu.Properties;
using Rhino;

namespace Kudu.Display
{
    /// <summary>
    /// FramePierSpandrelLinkForces class.
    /// </summary>
    public class FramePierSpandrelLinkForces : GH_Component, IGH_VariableParameterComponent
    {
        /// <summary>
        /// Initializes a new instance of the FramePierSpandrelLinkForces class.
        /// </summary>
        public FramePierSpandrelLinkForces()
          : base("Frame/Pier/Spandrel/Link Forces*", "FrmPrSpndrlLnkFrcs*",
              @"EvteLin.SapModel.AnalysisResults.",
              "Kudu", "+Display")
        {
            // The value this call returns is discarded; the constructor keeps only the call
            // itself.
            Utilities.GetRhinoDocUnitSystemName();
        }
        /// <summary>
        /// Tertiary exposure places the component in the third group of the "+Display" panel of the
        /// Kudu tab.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        /// <summary>
        /// pManager is not used. UpdateParameters registers through Params and rebuilds both sides
        /// for the stored mode, so the same layout comes out however often this runs.
        /// </summary>
        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        /// <summary>
        /// Rebuilds both inputs and outputs again, in the same way as RegisterInputParams. Running
        /// both gives one layout, because UpdateParameters starts every case with Params.Clear().
        /// </summary>
        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        /// <summary>
        /// UpdateParameters method.
        /// </summary>
        private void UpdateParameters(Mode mode)
        {
            // Each case clears all parameters and registers fresh ones from the factory methods
            // below. New parameter objects carry no wires, so connections made in the previous
            // mode are dropped. Input order fixes the indices SolveInstance reads: Run is 0 in
            // every mode. Name, ItemType and LoadCaseComboName are 1, 2 and 3, except in the pier
            // and spandrel modes, where LoadCaseComboName is 1.
            switch (mode)
            {
                case Mode.FrameForces:
                    Params.Clear();
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(Name());
                    Params.RegisterInputParam(ItemType());
                    Params.RegisterInputParam(LoadCaseComboName());
                    // Output indices here run 0 to 14: Ret 0, NumberResults 1, Obj 2, ObjSta 3,
                    // Elm 4, ElmSta 5, LoadCase 6, StepType 7, StepNum 8, then P, V2, V3, T, M2
                    // and M3 at 9 to 14, as the FrameForces branch of SolveInstance writes them.
                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(NumberResults());
                    Params.RegisterOutputParam(Obj());
                    Params.RegisterOutputParam(ObjSta());
                    Params.RegisterOutputParam(Elm());
                    Params.RegisterOutputParam(ElmSta());
                    Params.RegisterOutputParam(Loadcase());
                    Params.RegisterOutputParam(StepType());
                    Params.RegisterOutputParam(StepNum());
                    Params.RegisterOutputParam(P());
                    Params.RegisterOutputParam(V2());
                    Params.RegisterOutputParam(V3());
                    Params.RegisterOutputParam(T());
                    Params.RegisterOutputParam(M2());
                    Params.RegisterOutputParam(M3());
                    break;
                // Joint forces have no station outputs and add PointElm, so the outputs run 0 to
                // 13, with F1, F2, F3, M1, M2 and M3 at 8 to 13.
                case Mode.FrameJointForces:
                    Params.Clear();
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(Name());
                    Params.RegisterInputParam(ItemType());
                    Params.RegisterInputParam(LoadCaseComboName());
                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(NumberResults());
                    Params.RegisterOutputParam(Obj());
                    Params.RegisterOutputParam(Elm());
                    Params.RegisterOutputParam(PointElm());
                    Params.RegisterOutputParam(Loadcase());
                    Params.RegisterOutputParam(StepType());
                    Params.RegisterOutputParam(StepNum());
                    Params.RegisterOutputParam(F1());
                    Params.RegisterOutputParam(F2());
                    Params.RegisterOutputParam(F3());
                    Params.RegisterOutputParam(M1());
                    Params.RegisterOutputParam(M2());
                    Params.RegisterOutputParam(M3());
                    break;
                // Pier results are requested for the whole model, so this mode takes only Run and
                // LoadCaseComboName as inputs. Its twelve outputs put StoryName at 2 and PierName
                // at 3.
                case Mode.PierForces:
                    Params.Clear();
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(LoadCaseComboName());
                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(NumberResults());
                    Params.RegisterOutputParam(StoryName());
                    Params.RegisterOutputParam(PierName());
                    Params.RegisterOutputParam(Loadcase());
                    Params.RegisterOutputParam(Location());
                    Params.RegisterOutputParam(P());
                    Params.RegisterOutputParam(V2());
                    Params.RegisterOutputParam(V3());
                    Params.RegisterOutputParam(T());
                    Params.RegisterOutputParam(M2());
                    Params.RegisterOutputParam(M3());
                    break;
                // Matches the pier layout index for index, with SpandrelName in place of PierName
                // at output 3. SolveInstance fills that slot from the same array in both modes.
                case Mode.SpandrelForces:
                    Params.Clear();
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(LoadCaseComboName());
                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(NumberResults());
                    Params.RegisterOutputParam(StoryName());
                    Params.RegisterOutputParam(SpandrelName());
                    Params.RegisterOutputParam(Loadcase());
                    Params.RegisterOutputParam(Location());
                    Params.RegisterOutputParam(P());
                    Params.RegisterOutputParam(V2());
                    Params.RegisterOutputParam(V3());
                    Params.RegisterOutputParam(T());
                    Params.RegisterOutputParam(M2());
                    Params.RegisterOutputParam(M3());
                    break;
                // Same layout as frame joint forces, except that the six value outputs are P, V2,
                // V3, T, M2 and M3 instead of F1 to M3.
                case Mode.LinkForces:
                    Params.Clear();
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(Name());
                    Params.RegisterInputParam(ItemType());
                    Params.RegisterInputParam(LoadCaseComboName());
                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(NumberResults());
                    Params.RegisterOutputParam(Obj());
                    Params.RegisterOutputParam(Elm());
                    Params.RegisterOutputParam(PointElm());
                    Params.RegisterOutputParam(Loadcase());
                    Params.RegisterOutputParam(StepType());
                    Params.RegisterOutputParam(StepNum());
                    Params.RegisterOutputParam(P());
                    Params.RegisterOutputParam(V2());
                    Params.RegisterOutputParam(V3());
                    Params.RegisterOutputParam(T());
                    Params.RegisterOutputParam(M2());
                    Params.RegisterOutputParam(M3());
                    break;
            }

            // Tells Grasshopper that the parameter lists changed, so the component layout is
            // rebuilt on the canvas.
            Params.OnParametersChanged();
        }

        /// <summary>
        /// GetMode method.
        /// </summary>
        private Mode GetMode()
        {
            // Reads the stored integer and casts it to Mode. Frame forces (0) is the default when
            // no value has been stored yet.
            return (Mode)GetValue("Mode", (int)Mode.FrameForces);
        }

        /// <summary>
        /// GetEnumValues method.
        /// </summary>
        public static IEnumerable<T> GetEnumValues<T>()
        {
            // Enum.GetValues returns the values sorted by their numeric value, so for Mode the
            // order is 0 to 4.
            return Enum.GetValues(typeof(T)).Cast<T>();
        }

        /// <summary>
        /// GetModeName method.
        /// </summary>
        private static string GetModeName(Mode mode)
        {
            // Gives the text for both the menu item and the component Message. Any value outside
            // the five cases yields null.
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
        /// GetModeDescription method.
        /// </summary>
        private static string GetModeDescription(Mode mode)
        {
            // Gives the tooltip text for each menu item. A value outside the five cases yields
            // null, which the caller turns into an empty tooltip.
            switch (mode)
            {
                case Mode.FrameForces:
                    return "EvteLin.SapModel.AnalysisResults.FrameForce(). " +
                           "Reports the frame forces for the specified line elements.";
                case Mode.FrameJointForces:
                    return "EvteLin.SapModel.AnalysisResults.FrameJointForce(). " +
                           "Reports the frame joint forces for the point elements at " +
                           "each end of the specified line elements.";
                case Mode.PierForces:
                    return "EvteLin.SapModel.AnalysisResults.PierForce(). " +
                           "Retrieves pier forces for any defined pier objects in the model.";
                case Mode.SpandrelForces:
                    return "EvteLin.SapModel.AnalysisResults.SpandrelForce(). " +
                           "Retrieves spandrel forces for any defined spandrel objects in the model.";
                case Mode.LinkForces:
                    return "EvteLin.SapModel.AnalysisResults.LinkForce(). " +
                           "Reports the link forces at the point elements at " +
                           "the ends of the specified link elements.";
                default:
                    return null;
            }
        }

        /// <summary>
        /// AppendAdditionalComponentMenuItems method.
        /// </summary>
        protected override void AppendAdditionalComponentMenuItems(ToolStripDropDown menu)
        {
            // The current mode is read once so that each menu entry can be checked only when it
            // matches the mode.
            var mode = GetMode();
            foreach (var e in GetEnumValues<Mode>())
            {
                // Arguments after the text are the click handler, enabled = true, and checked when
                // this entry is the current mode.
                var item = Menu_AppendItem(
                  menu,
                  GetModeName(e),
                  Menu_changeMode,
                  true,
                  mode == e);
                // ToolTipText receives an empty string rather than null when GetModeDescription
                // has no text.
                item.ToolTipText = GetModeDescription(e) ?? "";
                // The handler reads the mode back from Tag, so every item must carry its Mode
                // value here.
                item.Tag = e;
            }
        }

        /// <summary>
        /// SetMode method.
        /// </summary>
        private void SetMode(Mode mode)
        {
            SetValue("Mode", (int)mode);
        }

        /// <summary>
        /// Menu_changeMode method.
        /// </summary>
        private void Menu_changeMode(object sender, EventArgs e)
        {
            var mode = GetMode();
            var menuItem = (ToolStripMenuItem)sender;
            var newMode = (Mode)menuItem.Tag;
            // Clicking the entry that is already active does nothing, so no undo record is made
            // and no re-solve happens.
            if (mode == newMode) return;
            // Recording the undo event before parameters are rebuilt lets undo capture the layout
            // and wires of the old mode.
            RecordUndoEvent("Change mode");
            // The new mode is passed in directly, so rebuilding the layout does not depend on
            // SetMode having run first.
            UpdateParameters(newMode);
            SetMode(newMode);
            // The component label below the icon changes only on this path, when a mode is picked
            // from the menu.
            Message = GetModeName(newMode);
            // Expires the solution and asks for a new one, so the rebuilt outputs are filled for
            // the new mode.
            ExpireSolution(true);
        }

        /// <summary>
        /// CanInsertParameter method.
        /// </summary>
        public bool CanInsertParameter(GH_ParameterSide side, int index)
        {
            // Returning false for both sides stops users from adding parameters through the
            // zoomable interface; only the mode menu changes the layout.
            return false;
        }

        /// <summary>
        /// CanRemoveParameter method.
        /// </summary>
        public bool CanRemoveParameter(GH_ParameterSide side, int index)
        {
            // Returning false blocks removing parameters from the interface on both sides, which
            // keeps the indices SolveInstance relies on fixed.
            return false;
        }

        /// <summary>
        /// CreateParameter method.
        /// </summary>
        public IGH_Param CreateParameter(GH_ParameterSide side, int index)
        {
            // Returns no parameter. With insertion refused by CanInsertParameter, the interface
            // has no route that uses this.
            return null;
        }

        /// <summary>
        /// DestroyParameter method.
        /// </summary>
        public bool DestroyParameter(GH_ParameterSide side, int index)
        {
            // Reports success without doing any extra cleanup.
            return true;
        }

        /// <summary>
        /// VariableParameterMaintenance method.
        /// </summary>
        public void VariableParameterMaintenance()
        {
        }

        /// <summary>
        /// BeforeSolveInstance method.
        /// </summary>
        protected override void BeforeSolveInstance()
        {
            // The base call runs first. The active object is set next, before conversion factors,
            // for the rest of this solution.
            base.BeforeSolveInstance();
            Utilities.SetGH_ActiveObject(this);

            // A false result leaves this method before i is reset, so i keeps whatever count the
            // last solution left.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            // i counts the solves of this component within one solution that got past the Run and
            // conversion checks. Only when it is 0 does SolveInstance reset the case and combo
            // selection; later solves reuse that selection. Example: three names on the Name input
            // give three SolveInstance calls with i at 0, 1 and 2, and only the first touches the
            // selection.
            i = 0;
        }

        /// <summary>
        /// AfterSolveInstance method.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            // SetSapModelTempPresentUnits runs only while Utilities.IsAttached() reports true.
            if (Utilities.IsAttached()) Utilities.SetSapModelTempPresentUnits();
        }

        /// <summary>
        /// Declare variable i of type int.
        /// </summary>
        private int i;

        /// <summary>
        /// SolveInstance method.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            // Run is input 0 in every mode, so this read is the same for all of them.
            var run = false;
            if (!DA.GetData(0, ref run))
            {
                return;
            }

            // A false Run leaves every output unset and does not advance i, so the next solve with
            // Run true still counts as the first.
            if (!run)
            {
                return;
            }

            // This is checked again here even though BeforeSolveInstance already ran it; a failure
            // returns before any results call and without advancing i.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            // Every results array starts empty rather than null, so ToList() on an output that the
            // chosen mode never fills still gives an empty list.
            var success_i = 0;
            var name_s = default(string);
            var itemtype_i = 0;
            var numberresults_i = 0;
            // Some arrays serve more than one mode: p_da to m3_da hold frame, pier, spandrel and
            // link values, and m2_da and m3_da also hold the frame joint moments.
            var obj_sa = new string[] { };
            var objsta_da = new double[] { };
            var elm_sa = new string[] { };
            var elmsta_da = new double[] { };
            var loadcase_sa = new string[] { };
            var steptype_sa = new string[] { };
            var stepnum_da = new double[] { };
            var p_da = new double[] { };
            var v2_da = new double[] { };
            var v3_da = new double[] { };
            var t_da = new double[] { };
            var m2_da = new double[] { };
            var m3_da = new double[] { };
            var storyname_sa = new string[] { };
            var pierorspandrelname_sa = new string[] { };
            var location_sa = new string[] { };
            var pointelm_sa = new string[] { };
            var f1_da = new double[] { };
            var f2_da = new double[] { };
            var f3_da = new double[] { };
            var m1_da = new double[] { };
            // The list starts empty and stays empty if input 3 (or input 1 in the pier and
            // spandrel modes) has no data. Selection then deselects everything and selects
            // nothing.
            var loadcasecomboname_sa = new List<string>();
            // The mode is read again for each solve, and the order of the SetData indices in each
            // branch below must match the matching case in UpdateParameters.
            switch (GetMode())
            {
                case Mode.FrameForces:
                    // The return values of these reads are ignored. An unconnected Name stays
                    // null, and ItemType falls back to its persistent 0.
                    DA.GetData(1, ref name_s);
                    DA.GetData(2, ref itemtype_i);
                    DA.GetDataList(3, loadcasecomboname_sa);
                    #region SetCasesAndCombosSelectedForOutput
                    // Deselects every case and combo, then tries each name both as a case and as a
                    // combo. A name that is only one of the two can then still be selected. The
                    // returned codes of these calls are ignored.
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        // The loop uses LINQ Count() on a List, which gives the same number as its
                        // Count property.
                        for (int j = 0; j < loadcasecomboname_sa.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadcasecomboname_sa[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadcasecomboname_sa[j]);
                        }
                    }
                    #endregion
                    #region FrameForce
                    // The plain integer from the ItemType input is cast straight to the element
                    // item type. The input offers 0 to 3, but a wired-in value is passed
                    // through unchecked.
                    success_i = Utilities.SapModel.Results.FrameForce(
                        name_s,
                        (EvteLin.eItemTypeElm)itemtype_i,
                        ref numberresults_i,
                        ref obj_sa,
                        ref objsta_da,
                        ref elm_sa,
                        ref elmsta_da,
                        ref loadcase_sa,
                        ref steptype_sa,
                        ref stepnum_da,
                        ref p_da,
                        ref v2_da,
                        ref v3_da,
                        ref t_da,
                        ref m2_da,
                        ref m3_da);
                    // CheckRet receives the return code, which is also sent to output 0 further
                    // down.
                    Utilities.CheckRet(success_i);

                    // Both station arrays are distance values. StepNum is left unconverted because
                    // it counts steps rather than measuring length.
                    Utilities.ConvertFromDefaultUnits(ref elmsta_da, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref objsta_da, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref p_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v2_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v3_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref t_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m2_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m3_da, Utilities.Unit.Moment);

                    // Indices 0 to 14 follow the frame forces registration order in
                    // UpdateParameters. ToList() turns each returned array into the list that
                    // SetDataList takes.
                    DA.SetData(0, success_i);
                    DA.SetData(1, numberresults_i);
                    DA.SetDataList(2, obj_sa.ToList());
                    DA.SetDataList(3, objsta_da.ToList());
                    DA.SetDataList(4, elm_sa.ToList());
                    DA.SetDataList(5, elmsta_da.ToList());
                    DA.SetDataList(6, loadcase_sa.ToList());
                    DA.SetDataList(7, steptype_sa.ToList());
                    DA.SetDataList(8, stepnum_da.ToList());
                    DA.SetDataList(9, p_da.ToList());
                    DA.SetDataList(10, v2_da.ToList());
                    DA.SetDataList(11, v3_da.ToList());
                    DA.SetDataList(12, t_da.ToList());
                    DA.SetDataList(13, m2_da.ToList());
                    DA.SetDataList(14, m3_da.ToList());
                    break;
                #endregion
                // Reads the same three inputs and resets selection the same way as the frame
                // forces branch. Only the results call, the conversions and the output set differ.
                case Mode.FrameJointForces:
                    DA.GetData(1, ref name_s);
                    DA.GetData(2, ref itemtype_i);
                    DA.GetDataList(3, loadcasecomboname_sa);
                    #region SetCasesAndCombosSelectedForOutput
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadcasecomboname_sa.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadcasecomboname_sa[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadcasecomboname_sa[j]);
                        }
                    }
                    #endregion
                    #region FrameJointForce
                    // The joint force call returns point element names in place of stations. Its
                    // six values fill f1_da to f3_da and m1_da to m3_da.
                    success_i = Utilities.SapModel.Results.FrameJointForce(
                        name_s,
                        (EvteLin.eItemTypeElm)itemtype_i,
                        ref numberresults_i,
                        ref obj_sa,
                        ref elm_sa,
                        ref pointelm_sa,
                        ref loadcase_sa,
                        ref steptype_sa,
                        ref stepnum_da,
                        ref f1_da,
                        ref f2_da,
                        ref f3_da,
                        ref m1_da,
                        ref m2_da,
                        ref m3_da);
                    Utilities.CheckRet(success_i);

                    // Only forces and moments are converted here, since this call returns no
                    // distance arrays.
                    Utilities.ConvertFromDefaultUnits(ref f1_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref f2_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref f3_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref m1_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m2_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m3_da, Utilities.Unit.Moment);

                    // Indices 0 to 13 match the frame joint forces order: names at 2 to 4,
                    // LoadCase 5, StepType 6, StepNum 7, values at 8 to 13.
                    DA.SetData(0, success_i);
                    DA.SetData(1, numberresults_i);
                    DA.SetDataList(2, obj_sa.ToList());
                    DA.SetDataList(3, elm_sa.ToList());
                    DA.SetDataList(4, pointelm_sa.ToList());
                    DA.SetDataList(5, loadcase_sa.ToList());
                    DA.SetDataList(6, steptype_sa.ToList());
                    DA.SetDataList(7, stepnum_da.ToList());
                    DA.SetDataList(8, f1_da.ToList());
                    DA.SetDataList(9, f2_da.ToList());
                    DA.SetDataList(10, f3_da.ToList());
                    DA.SetDataList(11, m1_da.ToList());
                    DA.SetDataList(12, m2_da.ToList());
                    DA.SetDataList(13, m3_da.ToList());
                    break;
                #endregion
                // Pier mode has no Name or ItemType inputs, so the case and combo list comes from
                // input 1.
                case Mode.PierForces:
                    DA.GetDataList(1, loadcasecomboname_sa);
                    #region SetCasesAndCombosSelectedForOutput
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadcasecomboname_sa.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadcasecomboname_sa[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadcasecomboname_sa[j]);
                        }
                    }
                    #endregion
                    #region PierForce
                    // The pier call takes no name or item type and fills pierorspandrelname_sa
                    // with one pier name per result.
                    success_i = Utilities.SapModel.Results.PierForce(
                        ref numberresults_i,
                        ref storyname_sa,
                        ref pierorspandrelname_sa,
                        ref loadcase_sa,
                        ref location_sa,
                        ref p_da,
                        ref v2_da,
                        ref v3_da,
                        ref t_da,
                        ref m2_da,
                        ref m3_da);
                    Utilities.CheckRet(success_i);

                    // Axial and shear values convert as forces, and torsion and both moments as
                    // moments, just as in the frame forces branch.
                    Utilities.ConvertFromDefaultUnits(ref p_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v2_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v3_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref t_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m2_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m3_da, Utilities.Unit.Moment);

                    // Outputs 2 to 5 are StoryName, PierName, LoadCase and Location, and 6 to 11
                    // are the six values.
                    DA.SetData(0, success_i);
                    DA.SetData(1, numberresults_i);
                    DA.SetDataList(2, storyname_sa.ToList());
                    DA.SetDataList(3, pierorspandrelname_sa.ToList());
                    DA.SetDataList(4, loadcase_sa.ToList());
                    DA.SetDataList(5, location_sa.ToList());
                    DA.SetDataList(6, p_da.ToList());
                    DA.SetDataList(7, v2_da.ToList());
                    DA.SetDataList(8, v3_da.ToList());
                    DA.SetDataList(9, t_da.ToList());
                    DA.SetDataList(10, m2_da.ToList());
                    DA.SetDataList(11, m3_da.ToList());
                    break;
                #endregion
                // Spandrel mode mirrors pier mode: input 1 for the list, the same selection step,
                // and the same output indices.
                case Mode.SpandrelForces:
                    DA.GetDataList(1, loadcasecomboname_sa);
                    #region SetCasesAndCombosSelectedForOutput
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadcasecomboname_sa.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadcasecomboname_sa[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadcasecomboname_sa[j]);
                        }
                    }
                    #endregion
                    #region SpandrelForce
                    // The spandrel call shares its arrays with the pier call, so
                    // pierorspandrelname_sa here holds spandrel names for output 3.
                    success_i = Utilities.SapModel.Results.SpandrelForce(
                        ref numberresults_i,
                        ref storyname_sa,
                        ref pierorspandrelname_sa,
                        ref loadcase_sa,
                        ref location_sa,
                        ref p_da,
                        ref v2_da,
                        ref v3_da,
                        ref t_da,
                        ref m2_da,
                        ref m3_da);
                    Utilities.CheckRet(success_i);

                    Utilities.ConvertFromDefaultUnits(ref p_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v2_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v3_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref t_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m2_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m3_da, Utilities.Unit.Moment);

                    DA.SetData(0, success_i);
                    DA.SetData(1, numberresults_i);
                    DA.SetDataList(2, storyname_sa.ToList());
                    DA.SetDataList(3, pierorspandrelname_sa.ToList());
                    DA.SetDataList(4, loadcase_sa.ToList());
                    DA.SetDataList(5, location_sa.ToList());
                    DA.SetDataList(6, p_da.ToList());
                    DA.SetDataList(7, v2_da.ToList());
                    DA.SetDataList(8, v3_da.ToList());
                    DA.SetDataList(9, t_da.ToList());
                    DA.SetDataList(10, m2_da.ToList());
                    DA.SetDataList(11, m3_da.ToList());
                    break;
                #endregion
                // Link mode reads Name, ItemType and the case list from inputs 1 to 3, as the two
                // frame modes do.
                case Mode.LinkForces:
                    DA.GetData(1, ref name_s);
                    DA.GetData(2, ref itemtype_i);
                    DA.GetDataList(3, loadcasecomboname_sa);
                    #region SetCasesAndCombosSelectedForOutput
                    if (i == 0)
                    {
                        Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                        for (int j = 0; j < loadcasecomboname_sa.Count(); j++)
                        {
                            Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadcasecomboname_sa[j]);
                            Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadcasecomboname_sa[j]);
                        }
                    }
                    #endregion
                    #region LinkForce
                    // The link call has the same arguments as the frame joint call, but its six
                    // values fill p_da to m3_da.
                    success_i = Utilities.SapModel.Results.LinkForce(
                        name_s,
                        (EvteLin.eItemTypeElm)itemtype_i,
                        ref numberresults_i,
                        ref obj_sa,
                        ref elm_sa,
                        ref pointelm_sa,
                        ref loadcase_sa,
                        ref steptype_sa,
                        ref stepnum_da,
                        ref p_da,
                        ref v2_da,
                        ref v3_da,
                        ref t_da,
                        ref m2_da,
                        ref m3_da);
                    Utilities.CheckRet(success_i);

                    // No distance arrays come back from this call, so only the force and moment
                    // arrays are converted.
                    Utilities.ConvertFromDefaultUnits(ref p_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v2_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref v3_da, Utilities.Unit.Force);
                    Utilities.ConvertFromDefaultUnits(ref t_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m2_da, Utilities.Unit.Moment);
                    Utilities.ConvertFromDefaultUnits(ref m3_da, Utilities.Unit.Moment);

                    // Indices 0 to 13 match the link forces order, with P, V2, V3, T, M2 and M3 at
                    // 8 to 13.
                    DA.SetData(0, success_i);
                    DA.SetData(1, numberresults_i);
                    DA.SetDataList(2, obj_sa.ToList());
                    DA.SetDataList(3, elm_sa.ToList());
                    DA.SetDataList(4, pointelm_sa.ToList());
                    DA.SetDataList(5, loadcase_sa.ToList());
                    DA.SetDataList(6, steptype_sa.ToList());
                    DA.SetDataList(7, stepnum_da.ToList());
                    DA.SetDataList(8, p_da.ToList());
                    DA.SetDataList(9, v2_da.ToList());
                    DA.SetDataList(10, v3_da.ToList());
                    DA.SetDataList(11, t_da.ToList());
                    DA.SetDataList(12, m2_da.ToList());
                    DA.SetDataList(13, m3_da.ToList());
                    break;
                    #endregion
            }
            // Reached only after a results branch ran, so the case and combo selection is reset at
            // most once per solution unless BeforeSolveInstance resets i again.
            i++;
        }

        /// <summary>
        /// Icon property.
        /// </summary>
        protected override Bitmap Icon
        {
            get
            {
                // The bitmap comes from the project resources.
                var bm = Resources.DisplayFramePierSpandrelLinkForces;
                // MakeTransparent with no argument treats the colour of the lower-left pixel as
                // transparent.
                bm.MakeTransparent();
                return bm;
            }
        }

        /// <summary>
        /// Guid.
        /// </summary>
        public override Guid ComponentGuid => new Guid("fa5205a1-8a58-41ba-b5df-5ecf19004484");

        # region Params
        /// <summary>
        /// Every factory makes a new parameter object on each call. That matters because
        /// UpdateParameters registers fresh objects every time it rebuilds.
        /// </summary>
        internal static IGH_Param Run()
        {
            var p = new Param_Boolean();
            p.Name = @"Run?";
            p.NickName = @"R?";
            p.Description = @"Run?";
            p.Access = GH_ParamAccess.item;
            p.Optional = false;
            // Persistent false means nothing runs until the user sets Run to true or wires in a
            // true value.
            p.SetPersistentData(false);
            return p;
        }
        /// <summary>
        /// Optional, so a disconnected Name does not block the solve. Its value then stays null for
        /// the results call.
        /// </summary>
        internal static IGH_Param Name()
        {
            var p = new Param_String();
            p.Name = @"Name";
            p.NickName = @"N";
            p.Description = @"The name of an existing object or group depending on the value of the ItemType item.";
            p.Access = GH_ParamAccess.item;
            p.Optional = true;
            return p;
        }
        /// <summary>
        /// Integer input whose named values show as choices on the parameter menu. A wired-in value
        /// replaces the persistent default of 0.
        /// </summary>
        internal static IGH_Param ItemType()
        {
            var p = new Param_Integer();
            p.Name = @"ItemType";
            p.NickName = @"IT";
            p.Description = @"This is one of the following items in the eItemTypeElm enumeration. If this item is ObjectElm, " +
            @"the result request is for the element corresponding to the object specified by the Name item. If this item is Element, " +
            @"the result request is for the element specified by the Name item. If this item is GroupElm, the result request is for " +
            @"all elements directly or indirectly specified in the group specified by the Name item. " +
            @"If this item is SelectionElm, the result request is for all elements directly or indirectly selected and the Name item is ignored.";
            p.Access = GH_ParamAccess.item;
            p.Optional = true;
            // These values are passed to the API as the element item type: 0 is ObjectElm, 1 is
            // Element, 2 is GroupElm and 3 is SelectionElm. The default is 0.
            p.AddNamedValue("ObjectElm, 0", 0);
            p.AddNamedValue("Element, 1", 1);
            p.AddNamedValue("GroupElm, 2", 2);
            p.AddNamedValue("SelectionElm, 3", 3);
            p.SetPersistentData(0);
            return p;
        }
        /// <summary>
        /// Item output that receives the return code of the results call.
        /// </summary>
        internal static IGH_Param Ret()
        {
            var p = new Param_Integer();
            p.Name = @"Ret";
            p.NickName = @"R";
            p.Description = @"Ret";
            p.Access = GH_ParamAccess.item;
            return p;
        }
        /// <summary>
        /// Item output for the count the results call reports. It is written as returned, without
        /// conversion.
        /// </summary>
        internal static IGH_Param NumberResults()
        {
            var p = new Param_Integer();
            p.Name = @"NumberResults";
            p.NickName = @"NR";
            p.Description = @"NumberResults";
            p.Access = GH_ParamAccess.item;
            return p;
        }
        /// <summary>
        /// List output, like every output after Ret and NumberResults. The per-result arrays map to
        /// these one to one.
        /// </summary>
        internal static IGH_Param Obj()
        {
            var p = new Param_String();
            p.Name = @"Obj";
            p.NickName = @"O";
            p.Description = @"This is a list that includes the line object name associated with each result, if any.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// Station values sent here are converted out of default units as distances before output.
        /// </summary>
        internal static IGH_Param ObjSta()
        {
            var p = new Param_Number();
            p.Name = @"ObjSta";
            p.NickName = @"OS";
            p.Description = @"This is a list that includes the distance measured from the I-end of the line object to the result location.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param Elm()
        {
            var p = new Param_String();
            p.Name = @"Elm";
            p.NickName = @"E";
            p.Description = @"This is a list that includes the line element name associated with each result.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param ElmSta()
        {
            var p = new Param_Number();
            p.Name = @"ElmSta";
            p.NickName = @"ES";
            p.Description = @"This is a list that includes the distance measured from the I-end of the line element to the result location.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// Shared by all five modes and written from loadcase_sa, which holds one entry per result.
        /// </summary>
        internal static IGH_Param Loadcase()
        {
            var p = new Param_String();
            p.Name = @"LoadCase";
            p.NickName = @"LC";
            p.Description = @"This is a list that includes the name of the analysis case or load combination associated with each result.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param StepType()
        {
            var p = new Param_String();
            p.Name = @"StepType";
            p.NickName = @"ST";
            p.Description = @"This is a list that includes the step type, if any, for each result.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param StepNum()
        {
            var p = new Param_Number();
            p.Name = @"StepNum";
            p.NickName = @"SN";
            p.Description = @"This is a list that includes the step number, if any, for each result.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// P, V2, V3, T, M2 and M3 are registered in the frame, pier, spandrel and link modes, and
        /// filled from the same six arrays in each.
        /// </summary>
        internal static IGH_Param P()
        {
            var p = new Param_Number();
            p.Name = @"P";
            p.NickName = @"P";
            p.Description = @"This is a list of the axial force for each result. [F].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param V2()
        {
            var p = new Param_Number();
            p.Name = @"V2";
            p.NickName = @"V2";
            p.Description = @"This is a list of the shear force in the local 2 direction for each result. [F].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param V3()
        {
            var p = new Param_Number();
            p.Name = @"V3";
            p.NickName = @"V3";
            p.Description = @"This is a list of the shear force in the local 3 direction for each result. [F].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param T()
        {
            var p = new Param_Number();
            p.Name = @"T";
            p.NickName = @"T";
            p.Description = @"This is a list of the torsion for each result. [FL].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param M2()
        {
            var p = new Param_Number();
            p.Name = @"M2";
            p.NickName = @"M2";
            p.Description = @"This is a list of the moment about the local 2-axis for each result. [FL].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param M3()
        {
            var p = new Param_Number();
            p.Name = @"M3";
            p.NickName = @"M3";
            p.Description = @"This is a list of the moment about the local 3-axis for each result. [FL].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// Registered only in the frame joint and link modes, at output index 4.
        /// </summary>
        internal static IGH_Param PointElm()
        {
            var p = new Param_String();
            p.Name = @"PointElm";
            p.NickName = @"PE";
            p.Description = @"This is a list that includes the point element name associated with each result.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param F1()
        {
            var p = new Param_Number();
            p.Name = @"F1";
            p.NickName = @"F1";
            p.Description = @"This is a list that includes the joint force component in the point element local 1-axis direction [F].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param F2()
        {
            var p = new Param_Number();
            p.Name = @"F2";
            p.NickName = @"F2";
            p.Description = @"This is a list that includes the joint force component in the point element local 2-axis direction [F].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param F3()
        {
            var p = new Param_Number();
            p.Name = @"F3";
            p.NickName = @"F3";
            p.Description = @"This is a list that includes the joint force component in the point element local 3-axis direction [F].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param M1()
        {
            var p = new Param_Number();
            p.Name = @"M1";
            p.NickName = @"M1";
            p.Description = @"This is a list that includes the joint moment component about the point element local 1-axis. [FL].";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// Registered only in the pier and spandrel modes, at output index 2.
        /// </summary>
        internal static IGH_Param StoryName()
        {
            var p = new Param_String();
            p.Name = @"StoryName";
            p.NickName = @"SN";
            p.Description = @"The story name of the object.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param PierName()
        {
            var p = new Param_String();
            p.Name = @"PierName";
            p.NickName = @"PN";
            p.Description = @"The name of the pier object.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// Registered only in the pier and spandrel modes, at output index 5.
        /// </summary>
        internal static IGH_Param Location()
        {
            var p = new Param_String();
            p.Name = @"Location";
            p.NickName = @"L";
            p.Description = @"The location on the pier, either 'Top or 'Bottom', or spandrel, either 'Left' or 'Right', of the result being reported.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        internal static IGH_Param SpandrelName()
        {
            var p = new Param_String();
            p.Name = @"SpandrelName";
            p.NickName = @"SN";
            p.Description = @"The name of the spandrel object.";
            p.Access = GH_ParamAccess.list;
            return p;
        }
        /// <summary>
        /// The names in this list select results for output. They are applied only on the first
        /// counted solve of a solution.
        /// </summary>
        internal static IGH_Param LoadCaseComboName()
        {
            var p = new Param_String();
            p.Name = @"LoadCaseComboName";
            p.NickName = @"LCCN";
            p.Description = @"Sets a load case or combo selected for output flag.";
            // List access means SolveInstance gets the whole list in one call rather than one
            // solve per name.
            p.Access = GH_ParamAccess.list;
            return p;
        }
        #endregion

        /// <summary>
        /// Mode enumeration.
        /// </summary>
        public enum Mode
        {
            /// <summary>
            /// These numbers are what SetMode stores and GetMode casts back, so changing them would
            /// reinterpret a stored mode. Their order also sets the order of the menu entries.
            /// </summary>
            FrameForces = 0,
            FrameJointForces = 1,
            PierForces = 2,
            SpandrelForces = 3,
            LinkForces = 4,
        }
    }
}
