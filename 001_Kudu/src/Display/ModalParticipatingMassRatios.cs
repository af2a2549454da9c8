/*
 * Grasshopper component that, when its Run input is true, chooses which analysis cases and combos
 * the active SapModel held by Utilities reports. It then asks that model for modal participating
 * mass ratios and passes each returned array to its own output. BeforeSolveInstance registers the
 * component with Utilities, sets conversion factors and resets the counter i. SolveInstance reads
 * the inputs and does the output selection while i is zero. It then calls the results API and
 * writes the return code, the result count and sixteen result lists.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Grasshopper.Kernel;

namespace Kudu.Display
{
    public class ModalParticipatingMassRatios : GH_Component
    {
        /// <summary>
        /// Counter reset to zero in BeforeSolveInstance; SolveInstance does the case and combo
        /// selection only while it is zero, and nothing in this class changes it after the reset.
        /// </summary>
        private int i;
        
        public ModalParticipatingMassRatios()
            : base(
                  "Modal Participating Mass Ratios",
                  "MdlPrtcptngMssRts",
                  "EvteLin.SapModel.AnalysisResults.ModalParticipatingMassRatios(). Reports the modal participating mass ratios for each mode of each selected modal analysis case.",
                  "Kudu",
                  "+Display")
        {
            Utilities.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure
        {
            get { return GH_Exposure.tertiary; }
        }

        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            // Run defaults to false, so a newly placed component does nothing until the input is
            // set to true.
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);

            // List access: each name is tried both as a load case and as a load combo, so one list
            // can mix both kinds.
            pManager.AddTextParameter("LoadCaseComboName", "LCCN", "Sets a load case or combo selected for output flag.", GH_ParamAccess.list);
        }

        protected override void RegisterOutputParams(GH_Component.GH_OutputParamManager pManager)
        {
            // Output indices 0 to 17 registered here must match the indices used by DA.SetData and
            // DA.SetDataList in SolveInstance.
            pManager.AddIntegerParameter("Ret", "R", "Returns zero if the reactions are successfully recovered, otherwise it returns a nonzero value.", GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberResults", "NR", "The total number of results returned by the program.", GH_ParamAccess.item);
            pManager.AddTextParameter("LoadCase", "LC", "This is a list that includes the name of the analysis case or load combination associated with each result.", GH_ParamAccess.list);
            pManager.AddTextParameter("StepType", "ST", "This is a list that includes the step type, if any, for each result.", GH_ParamAccess.list);
            pManager.AddNumberParameter("StepNum", "SN", "This is a list that includes the step number, if any, for each result.", GH_ParamAccess.list);
            pManager.AddNumberParameter("Period", "P", "This is an array that includes the period for each result. [s]", GH_ParamAccess.list);
            pManager.AddNumberParameter("UX", "UX", "This is a list that includes the modal participating mass ratio for the structure Ux degree of freedom. The ratio applies to the specified mode.", GH_ParamAccess.list);
            pManager.AddNumberParameter("UY", "UY", "This is a list that includes the modal participating mass ratio for the structure Uy degree of freedom. The ratio applies to the specified mode.", GH_ParamAccess.list);
            pManager.AddNumberParameter("UZ", "UZ", "This is a list that includes the modal participating mass ratio for the structure Uz degree of freedom. The ratio applies to the specified mode.", GH_ParamAccess.list);
            pManager.AddNumberParameter("SumUX", "SUX", "This is a list that includes the cumulative sum of the modal participating mass ratios for the structure Ux degree of freedom.", GH_ParamAccess.list);
            pManager.AddNumberParameter("SumUY", "SUY", "This is a list that includes the cumulative sum of the modal participating mass ratios for the structure Uy degree of freedom.", GH_ParamAccess.list);
            pManager.AddNumberParameter("SumUZ", "SUZ", "This is a list that includes the cumulative sum of the modal participating mass ratios for the structure Uz degree of freedom.", GH_ParamAccess.list);
            pManager.AddNumberParameter("RX", "RX", "This is a list that includes the modal participating mass ratio for the structure Rx degree of freedom. The ratio applies to the specified mode.", GH_ParamAccess.list);
            pManager.AddNumberParameter("RY", "RY", "This is a list that includes the modal participating mass ratio for the structure Ry degree of freedom. The ratio applies to the specified mode.", GH_ParamAccess.list);
            pManager.AddNumberParameter("RZ", "RZ", "This is a list that includes the modal participating mass ratio for the structure Rz degree of freedom. The ratio applies to the specified mode.", GH_ParamAccess.list);
            pManager.AddNumberParameter("SumRX", "SRX", "This is a list that includes the cumulative sum of the modal participating mass ratios for the structure Rx degree of freedom.", GH_ParamAccess.list);
            pManager.AddNumberParameter("SumRY", "SRY", "This is a list that includes the cumulative sum of the modal participating mass ratios for the structure Ry degree of freedom.", GH_ParamAccess.list);
            pManager.AddNumberParameter("SumRZ", "SRZ", "This is a list that includes the cumulative sum of the modal participating mass ratios for the structure Rz degree of freedom.", GH_ParamAccess.list);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Utilities.SetGH_ActiveObject(this);

            // If the conversion factors cannot be set, this returns before i is reset.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            i = 0;
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            var Run = false;
            // With no data on the Run input, the method returns before any output is set.
            if (!DA.GetData(0, ref Run))
            {
                return;
            }

            if (Run == false)
            {
                return;
            }

            // Conversion factors are set again on each solve; if that fails, every output stays
            // empty for this solve.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            int ret = 0;

            List<string> LoadCaseComboName = new List<string>();
            DA.GetDataList(1, LoadCaseComboName);

            if (i == 0)
            {
                // Clearing the selection first means only the names in the current list are
                // reported, not cases or combos left selected by an earlier call.
                Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();

                for (int j = 0; j < LoadCaseComboName.Count(); j++)
                {
                    // The same name goes to both setters; the return values are ignored, so the
                    // call that does not match the kind of the name has no effect on the outputs.
                    Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(LoadCaseComboName[j]);
                    Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(LoadCaseComboName[j]);
                }
            }

            // Empty arrays are the starting values for the ref arguments; if the call leaves them
            // unchanged, each list output is empty.
            int NumberResults = 0;
            string[] LoadCase = new string[0];
            string[] StepType = new string[0];
            double[] StepNum = new double[0];
            double[] Period = new double[0];
            double[] UX = new double[0];
            double[] UY = new double[0];
            double[] UZ = new double[0];
            double[] SumUX = new double[0];
            double[] SumUY = new double[0];
            double[] SumUZ = new double[0];
            double[] RX = new double[0];
            double[] RY = new double[0];
            double[] RZ = new double[0];
            double[] SumRX = new double[0];
            double[] SumRY = new double[0];
            double[] SumRZ = new double[0];


            // The ref arguments are positional and must stay in this order, or values land in the
            // wrong outputs.
            ret = Utilities.SapModel.Results.ModalParticipatingMassRatios(ref NumberResults, 
                ref LoadCase, ref StepType, ref StepNum, ref Period, ref UX, ref UY, ref UZ, 
                ref SumUX, ref SumUY, ref SumUZ, ref RX, ref RY, ref RZ, ref SumRX, ref SumRY, ref SumRZ);

            // The same return code is also written to output 0 below, so the status can be read on
            // the canvas.
            Utilities.CheckRet(ret);

            DA.SetData(0, ret);
            DA.SetData(1, NumberResults);
            // Entries at the same index across outputs 2 to 17 describe the same result row, e.g.
            // index 0 of Period and index 0 of UX belong to the first reported mode.
            DA.SetDataList(2, LoadCase.ToList());
            DA.SetDataList(3, StepType.ToList());
            DA.SetDataList(4, StepNum.ToList());
            DA.SetDataList(5, Period.ToList());
            DA.SetDataList(6, UX.ToList());
            DA.SetDataList(7, UY.ToList());
            DA.SetDataList(8, UZ.ToList());
            DA.SetDataList(9, SumUX.ToList());
            DA.SetDataList(10, SumUY.ToList());
            DA.SetDataList(11, SumUZ.ToList());
            DA.SetDataList(12, RX.ToList());
            DA.SetDataList(13, RY.ToList());
            DA.SetDataList(14, RZ.ToList());
            DA.SetDataList(15, SumRX.ToList());
            DA.SetDataList(16, SumRY.ToList());
            DA.SetDataList(17, SumRZ.ToList());

        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var icon = Properties.Resources.DrawJointObjects;
                // With no argument, MakeTransparent uses the colour of the bitmap's lower-left
                // pixel as the transparent colour.
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// The fixed GUID identifies this component in saved Grasshopper files; changing it breaks
        /// definitions that already contain it.
        /// </summary>
        public override Guid ComponentGuid => new Guid("a2673e1f-f067-43bd-8753-d3b0591c8e0d");
    }
}
