/*
 * A Grasshopper component that, when Run is true, takes the tendon names the model reports,
 * fetches each tendon's drawing points, converts them and joins them into a polyline curve. It
 * uses the same before and after solve hooks as GetSpandrels. One loop fills the Ret and Curve
 * lists in step, so entry n of each comes from names[n].
 */
using System;
using System.Collections.Generic;
using System.Linq;

using Grasshopper.Kernel;
using Rhino.Geometry;
using Kudu.Properties;
using EvteLin;

namespace Kudu.Get
{
    public class GetTendons : GH_Component
    {
        public GetTendons() : base("Get Tendons", "GtTndns", "EvteLin.SapModel.TendonObj.GetDrawingPoint().", "Kudu", "+Get")
        {
            // This runs once when the component is created, not on each solve, and its return
            // value is ignored.
            Utilities.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            // Ret is a list here, holding one status per tendon from GetDrawingPoint.
            pManager.AddIntegerParameter("Ret", "R", "Ret", GH_ParamAccess.list);
            pManager.AddTextParameter("Name", "N", "Name", GH_ParamAccess.list);
            pManager.AddCurveParameter("Curve", "C", "Curve", GH_ParamAccess.list);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            Utilities.SetGH_ActiveObject(this);
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            if (Utilities.IsAttached()) { Utilities.SetSapModelTempPresentUnits(); }
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            if (!DA.GetData("Run?", ref run)) { return; }
            if (!run) { return; }

            if (!Utilities.SetConversionFactors()) { return; }

            int numberNames = 0;
            string[] names = new string[0];

            // numberNames drives the loop below; with 0 the loop is skipped and Ret and Curve are
            // empty.
            var ret = Utilities.SapModel.TendonObj.GetNameList(ref numberNames, ref names);

            // retrieve data from API
            List<int> rets = new List<int>();
            List<PolylineCurve> curves = new List<PolylineCurve>();
            for (int n = 0; n < numberNames; n++)
            {
                // These are reset for each tendon, so points from one tendon can never carry into
                // the next.
                int numberPoints = 0;
                string[] pointNames = new string[0];
                string[] stories = new string[0];
                double[] xCoordinates = new double[0];
                double[] yCoordinates = new double[0];
                double[] zCoordinates = new double[0];

                ret = Utilities.SapModel.TendonObj.GetDrawingPoint(names[n], ref numberPoints, ref pointNames, ref stories, ref xCoordinates, ref yCoordinates, ref zCoordinates, eItemType.Objects);

                // The factors set once before the loop apply to every tendon.
                Utilities.ConvertFromDefaultUnits(ref xCoordinates, Utilities.Unit.AbsoluteDistance);
                Utilities.ConvertFromDefaultUnits(ref yCoordinates, Utilities.Unit.AbsoluteDistance);
                Utilities.ConvertFromDefaultUnits(ref zCoordinates, Utilities.Unit.AbsoluteDistance);

                // Create polyline
                var pline = new Polyline();
                // numberPoints sets the vertex count, so 4 points give a polyline of 3 segments.
                for (int i = 0; i < numberPoints; i++)
                {
                    pline.Add(xCoordinates[i], yCoordinates[i], zCoordinates[i]);
                }
                PolylineCurve polylineCrv = pline.ToPolylineCurve();
                curves.Add(polylineCrv);
                // The status is added in the same pass as the curve, so the two lists stay the
                // same length.
                rets.Add(ret);
            }

            DA.SetDataList("Ret", rets);
            DA.SetDataList("Name", names.ToList());
            DA.SetDataList("Curve", curves);
        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var icon = Resources.DrawTendons;
                icon.MakeTransparent();
                return icon;
            }
        }

        public override Guid ComponentGuid => new Guid("{ef47ca8f-8a7d-4f4e-99fb-b1950746b4c3}");
    }
}
