using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Grasshopper.Kernel;
using Rhino.Geometry;
using System.Linq;

namespace Kudu.Get
{
    public class GetDesignStrips : GH_Component
    {
        public GetDesignStrips()
          : base("Get Design Strips", "GtDsgnStrps",
              "EvteLin.SapModel.ConcreteSlabDesign.DesignStrip.GetDesignStrip_1().",
              "Kudu", "+Get")
        {
            Utilities.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure
        {
            get
            {
                return GH_Exposure.tertiary;
            }
        }

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Ret", GH_ParamAccess.list);
            pManager.AddTextParameter("Name", "N", "Name", GH_ParamAccess.list);
            pManager.AddCurveParameter("Curve", "C", "Curve", GH_ParamAccess.list);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            // This registers the component as the active object before solving, ahead of any model
            // calls.
            Utilities.SetGH_ActiveObject(this);
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();

            // The units are reset after every solve, but only while a model is attached.
            if (Utilities.IsAttached())
            {
                Utilities.SetSapModelTempPresentUnits();
            }
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            if (!DA.GetData("Run?", ref run)) { return; }
            if (!run) { return; }

            // When the conversion factors cannot be set, the function returns before any strip is
            // read, which leaves all three outputs empty.
            if (!Utilities.SetConversionFactors()) { return; }

            #region Get values

            // Get list of design strips.
            int numberNames = 0;
            // MyName starts as an empty array, so if GetNameList leaves it unchanged the strip
            // loop does not index past it when numberNames stays zero.
            string[] MyName = new string[0];
            Utilities.SapModel.DesignConcreteSlab.DesignStrip.GetNameList(ref numberNames, ref MyName);

            // Lists to contain values from each iteration.
            List<int> retL = new List<int>();
            List<PolylineCurve> CurveL = new List<PolylineCurve>();

            // Each design strip yields one entry in retL and one in CurveL, so for a given index j
            // the Ret, Name and Curve outputs refer to the same strip.
            for (int j = 0; j < numberNames; j++)
            {
                #region Output.

                // Number of points.
                int NumberCurves = 0;

                // Point names.
                string[] PointNames = new string[0];

                // Real value indicating the curve x coordinate.
                double[] x = new double[0];

                // Real value indicating the curve y coordinate.
                double[] y = new double[0];

                // Real value indicating the curve z coordinate.
                double[] z = new double[0];

                // Real value indicating the first tangent coordinate.
                double[] T1 = new double[0];

                // Real value indicating the second tangent coordinate.
                double[] T2 = new double[0];

                // Real value indicating the third tangent coordinate.
                double[] T3 = new double[0];

                // Real value indicating the parameter.
                double[] S = new double[0];

                // Boolean value indicating continuity of the point.
                bool[] Cont = new bool[0];
                #endregion

                // Get value for the current iteration.
                int retCurrent = Utilities.SapModel.DesignConcreteSlab.DesignStrip.GetDesignStrip_1(MyName[j], ref NumberCurves, ref PointNames, ref x, ref y, ref z, ref T1, ref T2, ref T3, ref S, ref Cont);

                // Check for error.
                Utilities.CheckRet(retCurrent);

                // Convert length values.
                Utilities.ConvertFromDefaultUnits(ref x, Utilities.Unit.AbsoluteDistance);
                // Only the coordinates are converted from the model's default units. The tangent
                // arrays and the parameter S are not used here, so they are left as they are.
                Utilities.ConvertFromDefaultUnits(ref y, Utilities.Unit.AbsoluteDistance);
                Utilities.ConvertFromDefaultUnits(ref z, Utilities.Unit.AbsoluteDistance);

                // Create points from node coordinates.
                Polyline curveX = new Polyline();

                // The vertex count is taken from PointNames, so x, y and z must hold at least as
                // many values as there are point names. For example, three point names produce a
                // polyline with three vertices.
                for (int k = 0; k < PointNames.Length; k++)
                {
                    curveX.Add(x[k], y[k], z[k]);
                }

                // Create polyline curve from the polyline.
                PolylineCurve curve = curveX.ToPolylineCurve();
                // A strip with no points still adds an entry, so the curve list stays aligned with
                // the names and return codes.
                CurveL.Add(curve);

                // Add the values to the lists.
                retL.Add(retCurrent);
            }

            DA.SetDataList(0, retL);
            // Names come straight from the model list, so the order of names matches the order of
            // the curves.
            DA.SetDataList(1, MyName.ToList());
            DA.SetDataList(2, CurveL);

            #endregion
        }

        /// <summary>
        /// Provides an Icon for the component.
        /// </summary>
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                System.Drawing.Bitmap Icon = Properties.Resources.DrawDesignStrips;
                Icon.MakeTransparent();
                return Icon;
            }
        }

        /// <summary>
        /// Gets the unique ID for this component. Do not change this ID after release.
        /// </summary>
        public override Guid ComponentGuid
        {
            get { return new Guid("3c3ec12f-4260-460b-af5a-30203472672f"); }
        }
    }
}
