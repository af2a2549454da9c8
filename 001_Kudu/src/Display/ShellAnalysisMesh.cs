/*
 * Grasshopper component that, when Run is true, rebuilds a Rhino mesh for one area object from the
 * analysis elements it is split into. For each element name returned by AreaObj.GetElm, it fetches
 * the element's point names and reads each point's Global Cartesian coordinates. It converts those
 * coordinates from the model's default units and builds a triangle or quad face, which is appended
 * to one combined mesh. The field i is reset in BeforeSolveInstance and incremented after each
 * SolveInstance call, so CreateAnalysisModel runs only on the first solve of each solution.
 */
using Grasshopper.Kernel;
using Rhino.Geometry;
using System;
using System.Linq;

namespace Kudu.Display
{
    public class ShellAnalysisMesh : GH_Component
    {
        /// <summary>
        /// Counts SolveInstance calls in the current solution; when Name receives several items,
        /// only the first call builds the analysis model.
        /// </summary>
        private int i;

        public ShellAnalysisMesh()
            : base(
                "Shell Analysis Mesh",
                "ShllAnlyssMsh",
                "EvteLin.SapModel.AreaObj.GetElm().",
                "Kudu",
                "+Display")
        {
            Utilities.GetRhinoDocUnitSystemName();
        }

        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            // Item access: each solve handles a single area object name.
            pManager.AddTextParameter("Name", "N", "", GH_ParamAccess.item);
        }

        protected override void RegisterOutputParams(GH_Component.GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "", GH_ParamAccess.item);
            pManager.AddTextParameter("Name", "N", "", GH_ParamAccess.item);
            pManager.AddTextParameter("NElm", "NE", "", GH_ParamAccess.item);
            pManager.AddTextParameter("Elm", "E", "", GH_ParamAccess.item);
            pManager.AddMeshParameter("Mesh", "M", "", GH_ParamAccess.item);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Utilities.SetGH_ActiveObject(this);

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
            if (!DA.GetData(0, ref Run))
            {
                return;
            }

            if (Run == false)
            {
                return;
            }

            if (!Utilities.SetConversionFactors())
            {
                return;
            }

            int ret = 0;

            string AreaName = null;
            string[] ElmName = new string[0];
            int NumberElements = 0;
            // Combined output mesh; Append does not merge vertices, so a point shared by two
            // elements appears once per element.
            Mesh Mesh = new Mesh();

            int NumberPoints = 0;
            string[] PointName = new string[0];
            double x = 0;
            double y = 0;
            double z = 0;
            string CSys = "Global";

            DA.GetData(1, ref AreaName);

            if (i == 0)
            {
                // GetElm reports analysis elements, which come from the analysis model built here,
                // once per solution.
                Utilities.SapModel.Analyze.CreateAnalysisModel();
            }

            // If NumberElements comes back as zero, the loop is skipped, the mesh stays empty and
            // output 0 carries this call's return code.
            ret = Utilities.SapModel.AreaObj.GetElm(AreaName, ref NumberElements, ref ElmName);

            for (int e = 0; e < NumberElements; e++)
            {
                // Each GetPoints call overwrites ret, so output 0 reports the code of the last
                // element.
                ret = Utilities.SapModel.AreaElm.GetPoints(ElmName[e], ref NumberPoints, ref PointName);

                Utilities.CheckRet(ret);
                
                // define mesh
                Mesh m = new Mesh();
                // add vertex
                for (int i = 0; i < NumberPoints; i++)
                {
                    // The loop variable i here is a local that hides the field i; the field is not
                    // changed inside this loop.
                    Utilities.SapModel.PointElm.GetCoordCartesian(PointName[i], ref x, ref y, ref z, CSys);
                    Utilities.ConvertFromDefaultUnits(ref x, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref y, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref z, Utilities.Unit.AbsoluteDistance);
                    Point3d pt = new Point3d(x, y, z);

                    m.Vertices.Add(pt);

                }

                // Vertex indices follow the point order from GetPoints; any point count other than
                // 3 or 4 adds vertices with no face.
                if (NumberPoints == 3)
                {
                    m.Faces.AddFace(0, 1, 2);
                }
                else if (NumberPoints == 4)
                {
                    m.Faces.AddFace(0, 1, 2, 3);
                }
                
                Mesh.Append(m);
            }


            DA.SetData(0, ret);
            DA.SetData(1, AreaName);
            DA.SetData(2, NumberElements);
            DA.SetDataList(3, ElmName.ToList());
            DA.SetData(4, Mesh);

            // Incremented after the outputs are set, so later items in the same solution skip
            // CreateAnalysisModel.
            i++;

        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                // Reuses the DrawFloorWallObjects bitmap as the icon; MakeTransparent uses its
                // lower-left pixel colour as the transparent colour.
                var icon = Properties.Resources.DrawFloorWallObjects;
                icon.MakeTransparent();
                return icon;
            }
        }

        public override Guid ComponentGuid => new Guid("0bc90c45-546d-4d3c-bbd5-3e0ea990044b");
    }
}
