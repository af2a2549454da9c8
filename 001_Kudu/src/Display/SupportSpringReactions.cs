/*
 * Grasshopper component that, when Run? is true, reads joint reactions from the connected analysis
 * model for a named point object, element, group or selection, and sends each column of results to
 * its own output. BeforeSolveInstance marks the component active, sets conversion factors and
 * resets i. SolveInstance then clears the output selection, selects the listed cases and combos,
 * calls JointReact with ref arrays it fills, converts forces and moments out of default units and
 * writes the thirteen outputs by index. The static ItemTypeElmParam builds the integer input that
 * says what kind of item Name refers to.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using EvteLin;
using Grasshopper.Kernel;
using Grasshopper.Kernel.Parameters;
using Grasshopper.Kernel.Types;

namespace Kudu.Display
{
    public class SupportSpringReactions : GH_Component
    {
        /// <summary>
        /// Passes name, nickname, description and the "Kudu" / "+Display" placement to the base;
        /// the unit system name call's result is not kept.
        /// </summary>
        public SupportSpringReactions()
          : base("Support/Spring Reactions", "SpprtSprngRctns",
              "EvteLin.SapModel.AnalysisResults.JointReact(). Reports the joint reactions for the specified point elements. " +
              "The reactions reported are from restraints, springs and grounded (one-joint) links.",
              "Kudu", "+Display")
        {
            Utilities.GetRhinoDocUnitSystemName();
        }

        /// <summary>
        /// Places the component in the third exposure section of its panel.
        /// </summary>
        public override GH_Exposure Exposure { get => GH_Exposure.tertiary; }

        #region Component I/O
        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {

            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            pManager.AddTextParameter("Name", "N", "The name of an existing point object, point element, or group of objects depending on the value of the ItemTypeElm item.", GH_ParamAccess.item);
            // Input 2 is built by ItemTypeElmParam, which is optional and defaults to 0.
            pManager.AddParameter(ItemTypeElmParam());
            pManager.AddTextParameter("LoadCaseComboName", "LCCN", "Sets a load case or combo selected for output flag.", GH_ParamAccess.list);

            // Only Name is marked optional here; its description says it is ignored when
            // ItemTypeElm is SelectionElm. LoadCaseComboName has no default.
            pManager[1].Optional = true;
        }
        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Returns zero if the reactions are successfully recovered, otherwise it returns a nonzero value.", GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberResults", "NR", "The total number of results returned by the program.", GH_ParamAccess.item);
            // The output descriptions state that each list output carries one value per result, so
            // entry n of every list refers to the same reaction.
            pManager.AddTextParameter("Obj", "O", "This is a list that includes the point object name associated with each result, if any. Some results will have no point object associated with them. For those cases, this item will be blank.", GH_ParamAccess.list);
            pManager.AddTextParameter("Elm", "E", "This is a list that includes the point element name associated with each result.", GH_ParamAccess.list);
            pManager.AddTextParameter("LoadCase", "LC", "This is a list that includes the name of the analysis case or load combination associated with each result.", GH_ParamAccess.list);
            pManager.AddTextParameter("StepType", "ST", "This is a list that includes the step type, if any, for each result.", GH_ParamAccess.list);
            pManager.AddNumberParameter("StepNum", "SN", "This is a list that includes the step number, if any, for each result.", GH_ParamAccess.list);
            pManager.AddNumberParameter("F1", "F1", "This is a list that includes the reaction forces in the point element local 1 axis direction. [F].", GH_ParamAccess.list);
            pManager.AddNumberParameter("F2", "F2", "This is a list that includes the reaction forces in the point element local 2 axis direction. [F].", GH_ParamAccess.list);
            pManager.AddNumberParameter("F3", "F3", "This is a list that includes the reaction forces in the point element local 3 axis direction. [F].", GH_ParamAccess.list);
            pManager.AddNumberParameter("M1", "M1", "This is a list that includes the reaction moments about the point element local 1 axis direction. [FL].", GH_ParamAccess.list);
            pManager.AddNumberParameter("M2", "M2", "This is a list that includes the reaction moments about the point element local 2 axis direction. [FL].", GH_ParamAccess.list);
            pManager.AddNumberParameter("M3", "M3", "This is a list that includes the reaction moments about the point element local 3 axis direction. [FL].", GH_ParamAccess.list);
        }
        #endregion
        #region Solve Instance
        /// <summary>
        /// Gate for the case/combo selection step; BeforeSolveInstance sets it to 0.
        /// </summary>
        private int i;
        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            Utilities.SetGH_ActiveObject(this);
            // If the factors cannot be set, the method returns before i is reset, so i keeps its
            // earlier value; SolveInstance checks the factors again before doing any work.
            if (!Utilities.SetConversionFactors()) { return; }
            i = 0;
        }
        protected override void AfterSolveInstance() { base.AfterSolveInstance(); }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool runSolver = false;
            // Nothing is written to outputs unless Run? is read and true and the conversion
            // factors can be set.
            if (!DA.GetData(0, ref runSolver)) { return; }
            if (!runSolver) { return; }
            if (!Utilities.SetConversionFactors()) { return; }

            // ---------- //
            // Get Inputs //
            // ---------- //

            //// project info ////
            int ret = 0;
            List<string> loadCaseCombo = new List<string>();
            DA.GetDataList(3, loadCaseCombo);

            //// design info ////

            if (i == 0)
            {
                // Deselecting first means only the names in this run's list stay selected for
                // output, not ones left from earlier runs; an empty list leaves nothing selected.
                Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();
                // Each name is tried both as a case and as a combo; the return values are not
                // checked, so a name that exists as only one kind does not stop the loop.
                for (int k = 0; k < loadCaseCombo.Count(); k++)
                { Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadCaseCombo[k]);
                    Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadCaseCombo[k]);
                }
            }

            //// analysis results ////

            string Name = null;
            // If input 2 gives nothing this stays 0 (ObjectElm), which matches the param's
            // persistent default.
            int ItemTypeElm = 0;
            int NumberResults = 0;
            // Empty arrays that JointReact replaces through ref; they stay empty if the call does
            // not fill them.
            string[] Obj = new string[0];
            string[] Elm = new string[0];
            string[] LoadCase = new string[0];
            string[] StepType = new string[0];
            double[] StepNum = new double[0];
            double[] F1 = new double[0];
            double[] F2 = new double[0];
            double[] F3 = new double[0];
            double[] M1 = new double[0];
            double[] M2 = new double[0];
            double[] M3 = new double[0];

            // ------------ //
            //   Function   //
            // ------------ //

            DA.GetData(1, ref Name);
            // The integer is cast straight to eItemTypeElm; a C# enum cast does not check range,
            // so a typed value outside 0 to 3 is passed through unchanged.
            DA.GetData(2, ref ItemTypeElm);
            ret = Utilities.SapModel.Results.JointReact(Name, (eItemTypeElm)ItemTypeElm, ref NumberResults,
                ref Obj, ref Elm, ref LoadCase, ref StepType, ref StepNum,
                ref F1, ref F2, ref F3, ref M1, ref M2, ref M3);

            Utilities.CheckRet(ret);

            // Forces use the Force unit and moments the Moment unit (F and FL in the output
            // descriptions), both using factors set by SetConversionFactors; StepNum is left as
            // returned.
            Utilities.ConvertFromDefaultUnits(ref F1, Utilities.Unit.Force);
            Utilities.ConvertFromDefaultUnits(ref F2, Utilities.Unit.Force);
            Utilities.ConvertFromDefaultUnits(ref F3, Utilities.Unit.Force);
            Utilities.ConvertFromDefaultUnits(ref M1, Utilities.Unit.Moment);
            Utilities.ConvertFromDefaultUnits(ref M2, Utilities.Unit.Moment);
            Utilities.ConvertFromDefaultUnits(ref M3, Utilities.Unit.Moment);

            // ----------- //
            // Set Outputs //
            // ----------- //

            DA.SetData(0, ret);
            DA.SetData(1, NumberResults);
            DA.SetDataList(2, Obj.ToList());
            DA.SetDataList(3, Elm.ToList());
            DA.SetDataList(4, LoadCase.ToList());
            DA.SetDataList(5, StepType.ToList());
            DA.SetDataList(6, StepNum.ToList());
            DA.SetDataList(7, F1.ToList());
            DA.SetDataList(8, F2.ToList());
            DA.SetDataList(9, F3.ToList());
            DA.SetDataList(10, M1.ToList());
            DA.SetDataList(11, M2.ToList());
            DA.SetDataList(12, M3.ToList());
        }
        #endregion

        protected override Bitmap Icon
        {
            get
            {
                // Clears the bitmap's default transparent color before Grasshopper draws it.
                Bitmap icon = Properties.Resources.DrawJointObjects;
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Fixed identity by which saved Grasshopper definitions find this component; changing it
        /// breaks those links.
        /// </summary>
        public override Guid ComponentGuid => new Guid("07d8b594-d11f-460e-a759-26bea7e6cc16");

        #region Parameters
        /// <summary>
        /// Builds a new Param_Integer on every call, with name, description and access set in the
        /// initializer.
        /// </summary>
        internal static IGH_Param ItemTypeElmParam()
        {
            Param_Integer param = new Param_Integer()
            {
                Name = "ItemTypeElm",
                NickName = "ITE",
                Description = "This is one of the following items in the eItemTypeElm enumeration. If this item is ObjectElm, " +
                "the result request is for the point element corresponding to the point object specified by the Name item. " +
                "If this item is Element, the result request is for the point element specified by the Name item. " +
                "If this item is GroupElm, the result request is for all point elements directly or indirectly specified in the group specified by the Name item. " +
                "If this item is SelectionElm, the result request is for all point elements directly or indirectly selected and the Name item is ignored.",
                Access = GH_ParamAccess.item,
                Optional = true,
            };
            // Each label includes its integer so the value menu shows both the name and the number
            // that is cast to eItemTypeElm.
            param.AddNamedValue("ObjectElm, 0", 0);
            param.AddNamedValue("Element, 1", 1);
            param.AddNamedValue("GroupElm, 2", 2);
            param.AddNamedValue("SelectionElm, 3", 3);
            // Persistent data 0 makes ObjectElm the value used when nothing is connected.
            param.SetPersistentData(0);
            return param;
        }
        #endregion
    }
}
