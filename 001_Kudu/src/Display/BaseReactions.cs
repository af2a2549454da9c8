/*
 * Reads the total base reactions of the connected model for chosen load cases and combinations,
 * and outputs them in the document's units. BeforeSolveInstance sets the conversion factors and
 * resets the counter i. When Run is true, SolveInstance resets the output selection while i is 0
 * and selects each given name. It then calls BaseReact and converts the forces, moments and
 * reporting point before setting the outputs. AfterSolveInstance calls SetSapModelTempPresentUnits
 * on the attached model once the solution ends.
 */
using EvteLin;
using Grasshopper.Kernel;
using Rhino.Geometry;
using System;
using System.Collections.Generic;
using System.Linq;
using Utility = Kudu.Utilities;

namespace Kudu.Display
{
    public class BaseReactions : GH_Component
    {
        public BaseReactions() : base("Base Reactions", "BsRctns",
            "EvteLin.SapModel.AnalysisResults.BaseReact(). " +
            "Reports the structure total base reactions and includes information on the centroid of " +
            "the translational reaction forces.",
            "Kudu", "+Display")
        {
            Utility.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            // List access: every name is passed both as a case and as a combo, because it may be
            // either.
            pManager.AddTextParameter("LoadCaseComboName", "LCCN", "Sets a load case or combo selected for output flag.", GH_ParamAccess.list);
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Returns zero if the reactions are successfully recovered, otherwise it returns a nonzero value.", GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberResults", "NR", "The total number of results returned by the program.", GH_ParamAccess.item);
            pManager.AddTextParameter("LoadCase", "LC", "This is a list that includes the name of the analysis case or load combination associated with each result.", GH_ParamAccess.list);
            pManager.AddTextParameter("StepType", "ST", "This is a list that includes the step type, if any, for each result.", GH_ParamAccess.list);
            pManager.AddNumberParameter("StepNum", "SN", "This is a list that includes the step number, if any, for each result.", GH_ParamAccess.list);
            pManager.AddNumberParameter("FX", "FX", "This list contains the base reaction force in the global X direction for each result. [F]", GH_ParamAccess.list);
            pManager.AddNumberParameter("FY", "FY", "This list contains the base reaction force in the global Y direction for each result. [F]", GH_ParamAccess.list);
            pManager.AddNumberParameter("FZ", "FZ", "This list contains the base reaction force in the global Z direction for each result. [F]", GH_ParamAccess.list);
            pManager.AddNumberParameter("MX", "MX", "This list contains the base reaction moment in the global X direction for each result. [FL]", GH_ParamAccess.list);
            pManager.AddNumberParameter("MY", "MY", "This list contains the base reaction moment in the global Y direction for each result. [FL]", GH_ParamAccess.list);
            pManager.AddNumberParameter("MZ", "MZ", "This list contains the base reaction moment in the global Z direction for each result. [FL]", GH_ParamAccess.list);
            // Item access: there is one point for the whole call, while the other outputs are
            // lists with one entry per result.
            pManager.AddPointParameter("Point", "P", "The global X, Y, Z coordinate of the point at which the base reactions are reported. [L] ", GH_ParamAccess.item);
        }

        /// <summary>
        /// Gates the output-selection reset in SolveInstance; BeforeSolveInstance sets it to 0 and
        /// no other code in this class assigns it.
        /// </summary>
        int i;

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Kudu.Utilities.SetGH_ActiveObject(this);

            // If the factors cannot be set, the method returns before i is reset.
            if (!Kudu.Utilities.SetConversionFactors())
            {
                return;
            }

            i = 0;
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();

            if (!Utilities.IsAttached())
            {
                return;
            }

            Kudu.Utilities.SetSapModelTempPresentUnits();
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = new bool();

            if (!DA.GetData(0, ref run))
                return;

            if (!run)
                return;

            // The factors are set again here, so the conversions below use the current values.
            if (!Kudu.Utilities.SetConversionFactors())
            {
                return;
            }

            int ret = 0;

            List<string> loadCaseComboName = new List<string>();

            DA.GetDataList(1, loadCaseComboName);

            // Deselecting everything first means only the names given in this input are reported.
            if (i == 0)
            {
                Utilities.SapModel.Results.Setup.DeselectAllCasesAndCombosForOutput();

                for (int j = 0; j < loadCaseComboName.Count(); j++)
                {
                    // Each name goes to both calls, so it is selected whether it names an analysis
                    // case or a load combination.
                    Utilities.SapModel.Results.Setup.SetCaseSelectedForOutput(loadCaseComboName[j]);
                    Utilities.SapModel.Results.Setup.SetComboSelectedForOutput(loadCaseComboName[j]);
                }
            }

            // BaseReact fills these by ref; each array holds one entry per result, NumberResults
            // in all.
            int NumberResults = 0;
            string[] LoadCase = new string[0];
            string[] StepType = new string[0];
            double[] StepNum = new double[0];
            double[] FX = new double[0];
            double[] FY = new double[0];
            double[] FZ = new double[0];
            double[] MX = new double[0];
            double[] MY = new double[0];
            double[] MZ = new double[0];
            double GX = 0;
            double GY = 0;
            double GZ = 0;

            // GX, GY and GZ give the point at which the reactions are reported, in the model's
            // units.
            ret = Kudu.Utilities.SapModel.Results.BaseReact(ref NumberResults, ref LoadCase, ref StepType, ref StepNum, ref FX,
                ref FY, ref FZ, ref MX, ref MY, ref MZ, ref GX, ref GY, ref GZ);
            // CheckRet runs before the outputs are written; the raw ret is still sent to the Ret
            // output.
            Kudu.Utilities.CheckRet(ret);

            Point3d p = new Point3d(GX, GY, GZ);
            // Scales about the origin by the inverse of the distance factor, which divides each
            // coordinate by it: with a factor of 1000, (5000, 0, 2000) becomes (5, 0, 2).
            p.Transform(Rhino.Geometry.Transform.Scale(Point3d.Origin, 1 / Utility.GetConversionFactor(Utility.Unit.AbsoluteDistance)));

            // Forces and moments use separate unit kinds, because a moment carries force times
            // length.
            Utility.ConvertFromDefaultUnits(ref FX, Utility.Unit.Force);
            Utility.ConvertFromDefaultUnits(ref FY, Utility.Unit.Force);
            Utility.ConvertFromDefaultUnits(ref FZ, Utility.Unit.Force);
            Utility.ConvertFromDefaultUnits(ref MX, Utility.Unit.Moment);
            Utility.ConvertFromDefaultUnits(ref MY, Utility.Unit.Moment);
            Utility.ConvertFromDefaultUnits(ref MZ, Utility.Unit.Moment);

            // Output indices match the order in RegisterOutputParams, from 0 to 11.
            DA.SetData(0, ret);
            DA.SetData(1, NumberResults);
            DA.SetDataList(2, LoadCase.ToList());
            DA.SetDataList(3, StepType.ToList());
            DA.SetDataList(4, StepNum.ToList());
            DA.SetDataList(5, FX.ToList());
            DA.SetDataList(6, FY.ToList());
            DA.SetDataList(7, FZ.ToList());
            DA.SetDataList(8, MX.ToList());
            DA.SetDataList(9, MY.ToList());
            DA.SetDataList(10, MZ.ToList());
            DA.SetData(11, p);
        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                System.Drawing.Bitmap image = Properties.Resources.DrawJointObjects;
                image.MakeTransparent();
                return image;
            }
        }

        public override Guid ComponentGuid
        {
            get { return new Guid("1e840681-25d6-4c37-b8d4-440b1d8f517d"); }
        }
    }
}
