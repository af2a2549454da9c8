/*
 * A Grasshopper component that, once its Run input is true, asks the attached model's spandrel
 * label API for the per-story section properties of one named spandrel and publishes them as
 * outputs. Before each solve it makes itself Utilities' active object, and after each solve it
 * calls SetSapModelTempPresentUnits if a model is attached. SolveInstance reads Run, sets
 * conversion factors, reads the name, and fills a set of ref arrays with one API call. It then
 * converts the distance arrays, builds one Line per story from the two end-coordinate sets, and
 * writes every output by parameter name.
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
    public class GetSpandrels : GH_Component
    {
        public GetSpandrels() : base("Get Spandrels", "GtSpndrls", "EvteLin.SapModel.SpandrelLabel.GetSectionProperties().", "Kudu", "+Get")
        { }

        /// <summary>
        /// Tertiary exposure places the component in the third group of the "+Get" panel.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            // Run defaults to false, so a newly placed component queries nothing until it is set
            // true.
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            // Name has no default, so when it is unconnected GetData fails and the solve stops
            // before any API call.
            pManager.AddTextParameter("Name", "N", "The name of an existing spandrel.", GH_ParamAccess.item);
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Ret", GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberStories", "NS", "The number of stories that the spanrel exists on and for which section properties are provided.", GH_ParamAccess.item);
            // The list outputs are filled from arrays the API returns per story, so index i of
            // each list is meant to match StoryName[i].
            pManager.AddTextParameter("StoryName", "SN", "This is a list that includes the story names at which the spandrel exists.", GH_ParamAccess.list);
            pManager.AddIntegerParameter("NumAreaObjs", "NAO", "This is a list that includes the number of area objects in the spandrel at each story.", GH_ParamAccess.list);
            pManager.AddIntegerParameter("NumLineObjs", "NLO", "This is a list that includes the number of line objects in the spandrel at each story.", GH_ParamAccess.list);
            pManager.AddNumberParameter("Length", "L", "This is a list that includes the spandrel length.", GH_ParamAccess.list);
            pManager.AddNumberParameter("DepthLeft", "DL", "This is a list that includes the spandrel depth at the left end.", GH_ParamAccess.list);
            pManager.AddNumberParameter("ThickLeft", "TL", "This is a list that includes the spandrel thickness at the left end.", GH_ParamAccess.list);
            pManager.AddNumberParameter("DepthRight", "DR", "This is a list that includes the spandrel depth at the right end.", GH_ParamAccess.list);
            pManager.AddNumberParameter("ThickRight", "TR", "This is a list that includes the spandrel thickness at the Right end.", GH_ParamAccess.list);
            pManager.AddTextParameter("MatProp", "MP", "This is a list that includes the name of the spandrel material property at each story.", GH_ParamAccess.list);
            // CG receives one Line per story, running from the (x1,y1,z1) point to the (x2,y2,z2)
            // point.
            pManager.AddLineParameter("CG", "CG", "", GH_ParamAccess.list);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            // This runs before every SolveInstance, so the component is already Utilities' active
            // object when any API or conversion call is made.
            Utilities.SetGH_ActiveObject(this);
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            // This runs after every solve, including ones that returned early because Run was
            // false, but it touches units only when a model is attached.
            if (Utilities.IsAttached()) { Utilities.SetSapModelTempPresentUnits(); }
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            // An unconnected or false Run leaves all outputs empty.
            if (!DA.GetData("Run?", ref run)) { return; }
            if (!run) { return; }

            // If the factors cannot be set, the solve stops before Name is read, so the API is
            // never called without them.
            if (!Utilities.SetConversionFactors()) { return; }

            string name = null;
            if (!DA.GetData("Name", ref name)) { return; }

            // The ref arrays start empty, so anything the call leaves unassigned comes out as an
            // empty list rather than null.
            int numberStories = 0;
            string[] storyName = new string[0];
            double[] length = new double[0];
            int[] numAreaObjs = new int[0];
            int[] numLineObjs = new int[0];
            double[] depthLeft = new double[0];
            double[] depthRight = new double[0];
            double[] thickLeft = new double[0];
            double[] thickRight = new double[0];
            string[] matProp = new string[0];
            double[] x1 = new double[0];
            double[] y1 = new double[0];
            double[] z1 = new double[0];
            double[] x2 = new double[0];
            double[] y2 = new double[0];
            double[] z2 = new double[0];

            var ret = Utilities.SapModel.SpandrelLabel.GetSectionProperties(name, ref numberStories, ref storyName, ref numAreaObjs, ref numLineObjs, ref length, ref depthLeft, ref thickLeft, ref depthRight, ref thickRight, ref matProp, ref x1, ref y1, ref z1, ref x2, ref y2, ref z2);
            // The Ret output below still gets the raw status that is passed to CheckRet here.
            Utilities.CheckRet(ret);

            // Length, depths, thicknesses and end coordinates are converted to document units.
            Utilities.ConvertFromDefaultUnits(ref length, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref depthLeft, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref depthRight, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref thickLeft, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref thickRight, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref x1, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref y1, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref z1, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref x2, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref y2, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref z2, Utilities.Unit.AbsoluteDistance);

            var CG = new List<Line>();
            // The loop count comes from numberStories and not from the array lengths, so each
            // coordinate array must hold at least that many entries. For example, 3 stories give
            // three lines, and 0 gives an empty CG list.
            for (int i = 0; i < numberStories; i++)
            {
                // The coordinates were converted above, so each line is already in document units.
                CG.Add(new Line(x1[i], y1[i], z1[i], x2[i], y2[i], z2[i]));
            }

            // Outputs are set by name, so their order here need not follow the registration order.
            DA.SetData("Ret", ret);
            DA.SetData("NumberStories", numberStories);
            DA.SetDataList("StoryName", storyName.ToList());
            DA.SetDataList("NumAreaObjs", numAreaObjs.ToList());
            DA.SetDataList("NumLineObjs", numLineObjs.ToList());
            DA.SetDataList("Length", length.ToList());
            DA.SetDataList("DepthLeft", depthLeft.ToList());
            DA.SetDataList("DepthRight", depthRight.ToList());
            DA.SetDataList("ThickLeft", thickLeft.ToList());
            DA.SetDataList("ThickRight", thickRight.ToList());
            DA.SetDataList("MatProp", matProp.ToList());
            DA.SetDataList("CG", CG);
        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var icon = Resources.DefineSpandrelLabels;
                // With no argument, MakeTransparent treats the bitmap's lower-left pixel colour as
                // transparent.
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Saved Grasshopper files find the component by this fixed GUID, so changing it breaks
        /// existing definitions.
        /// </summary>
        public override Guid ComponentGuid => new Guid("{42d99f5a-5fba-491c-a06b-ff43a6744b40}");
    }
}
