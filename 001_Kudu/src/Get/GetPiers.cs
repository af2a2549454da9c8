/*
 * Grasshopper component that reads a pier's section properties story by story through
 * PierLabel.GetSectionProperties. It runs only when Run is true and Utilities.SetConversionFactors
 * succeeds. The widths, thicknesses and end coordinates are then converted from the model's
 * default units. Each story's i and j end coordinates become a Rhino Line for the CG output. Axis
 * angles and object counts are passed on without conversion. Once the solve is done and the model
 * is still attached, AfterSolveInstance calls Utilities.SetSapModelTempPresentUnits.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Grasshopper.Kernel;
using Kudu.Properties;
using System.Drawing;
using Rhino.Geometry;

namespace Kudu.Get
    {
    public class GetPiers : GH_Component
        {
        public GetPiers()
            : base("Get Piers", "GtPrs", "EvteLin.SapModel.PierLabel.GetSectionProperties().",
                  "Kudu", "+Get")
            {
            // Called once when the component is built; its return value is discarded.
            Utilities.GetRhinoDocUnitSystemName();
            }  // Constructor

        /// <summary>
        /// Tertiary exposure puts this component in the third section of the tab, ahead of the
        /// quarternary group query.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
            {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            pManager.AddTextParameter("Name", "N", "The name of an existing pier.", 
                GH_ParamAccess.item); }  // RegisterInputParams

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
            {
            // Index 0 carries the raw API return code; zero means success.
            pManager.AddIntegerParameter("Ret", "R", "Ret", GH_ParamAccess.item);
            // This count sets how many Lines are built and should match the length of each
            // per-story list.
            pManager.AddIntegerParameter("NumberStories", "NS", 
                "The number of stories that the pier exists on and for which section properties " +
                "are provided.", GH_ParamAccess.item);
            pManager.AddTextParameter("StoryName", "SN",
                "This is a list that includes the story names at which the pier exists.", 
                GH_ParamAccess.list);
            // Angles are output as returned; only distance values go through unit conversion.
            pManager.AddNumberParameter("AxisAngle", "AA", "This is a list that includes the pier " +
                "local axis angle at each story, defined as the angle between the global x-axis " +
                "and the pier local 2-axis.", GH_ParamAccess.list);
            pManager.AddIntegerParameter("NumAreaObjs", "NAO",
                "This is a list that includes the number of area objects in the pier at each " +
                "story.", GH_ParamAccess.list);
            pManager.AddIntegerParameter("NumLineObjs", "NLO",
                "This is a list that includes the number of line objects in the pier at each " +
                "story.", GH_ParamAccess.list);
            // This value, and the other three width and thickness outputs, are converted by
            // SolveInstance before output.
            pManager.AddNumberParameter("WidthBot", "WB",
                "This is a list that includes the width of the pier at the bottom of each story.",
                GH_ParamAccess.list);
            pManager.AddNumberParameter("ThicknessBot", "TB",
                "This is a list that includes the thickness of the pier at the bottom of each " +
                "story.", 
                GH_ParamAccess.list);
            pManager.AddNumberParameter("WidthTop", "WT",
                "This is a list that includes the width of the pier at the top of each story.",
                GH_ParamAccess.list);
            pManager.AddNumberParameter("ThicknessTop", "TT",
                "This is a list that includes the thickness of the pier at the top of each " +
                "story.", 
                GH_ParamAccess.list);
            pManager.AddTextParameter("MatProp", "MP",
                "This is a list that includes the name of the pier material property at each " +
                "story.",
                GH_ParamAccess.list);
            // One Line per story, running from the i end to the j end coordinates returned for
            // that story.
            pManager.AddLineParameter("CG", "CG", "", GH_ParamAccess.list);
            }  // RegisterOutputParams

        protected override void BeforeSolveInstance()
            {
            base.BeforeSolveInstance();
            Utilities.SetGH_ActiveObject(this);
            } // BeforeSolveInstance

        protected override void AfterSolveInstance()
            {
            base.AfterSolveInstance();
            // The unit call is skipped when the model is not attached, so a detached session
            // produces no API call here.
            if (Utilities.IsAttached())
                {
                Utilities.SetSapModelTempPresentUnits();
                }  // if (Utilities.IsAttached())
            }  // AfterSolveInstance

        protected override void SolveInstance(IGH_DataAccess DA)
            {
            // Declare and initialize variables
            bool run = false;
            int ret = 0;

            string name = null;
            // numberStories is filled by the API and then bounds the loop that builds the CG
            // lines.
            int numberStories = 0;
            string[] storyName = { };
            double[] axisAngle = { };
            int[] numAreaObjs = { };
            int[] numLineObjs = { };
            double[] widthBot = { };
            double[] thicknessBot = { };
            double[] widthTop = { };
            double[] thicknessTop = { };
            string[] matProp = { };
            // The six coordinate arrays are never output directly; they are only combined into
            // Lines.
            double[] xi = { };
            double[] yi = { };
            double[] zi = { };
            double[] xj = { };
            double[] yj = { };
            double[] zj = { };
            
            
            // Code only runs if the user clicks on run
            if (!DA.GetData(0, ref run))
                return; 
            if (run == false)
                return;

            // Code only runs if Etabs is attached
            if (!Utilities.SetConversionFactors())
                return;

            // Gather data from the Grasshopper UI
            if (!DA.GetData(1, ref name))
                return;

            // Execute the API function
            ret = Utilities.SapModel.PierLabel.GetSectionProperties(name, ref numberStories,
                ref storyName, ref axisAngle, ref numAreaObjs, ref numLineObjs, ref widthBot,
                ref thicknessBot, ref widthTop, ref thicknessTop, ref matProp, 
                ref xi, ref yi, ref zi, ref xj, ref yj, ref zj); 

            // Check and set outputs
            Utilities.CheckRet(ret);

            // Widths, thicknesses and end coordinates are converted. For example, a factor of
            // 1000 turns a z of 3.5 into 3500.
            Utilities.ConvertFromDefaultUnits(ref widthBot, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref thicknessBot, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref widthTop, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref thicknessTop, Utilities.Unit.AbsoluteDistance);
            // The end coordinates are converted with the same factor as the widths, so the CG
            // lines share units with the size outputs.
            Utilities.ConvertFromDefaultUnits(ref xi, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref yi, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref zi, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref xj, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref yj, Utilities.Unit.AbsoluteDistance);
            Utilities.ConvertFromDefaultUnits(ref zj, Utilities.Unit.AbsoluteDistance);

            List<Line> centerLines = new List<Line>();
            // With zero stories the loop does not run and CG receives an empty list.
            for (int i = 0; i < numberStories; i++)
                {
                centerLines.Add(new Line(xi[i], yi[i], zi[i], xj[i], yj[i], zj[i]));
                }  // for

            // SetData indices follow the order in RegisterOutputParams; index 1 is NumberStories
            // and index 11 is CG.
            DA.SetData(0, ret);
            DA.SetData(1, numberStories);
            DA.SetDataList(2, storyName.ToList());
            DA.SetDataList(3, axisAngle.ToList());
            DA.SetDataList(4, numAreaObjs.ToList());
            DA.SetDataList(5, numLineObjs.ToList());
            DA.SetDataList(6, widthBot.ToList());
            DA.SetDataList(7, thicknessBot.ToList());
            DA.SetDataList(8, widthTop.ToList());
            DA.SetDataList(9, thicknessTop.ToList());
            DA.SetDataList(10, matProp.ToList());
            // The Lines are already in a List, so no ToList call is needed here.
            DA.SetDataList(11, centerLines);
            }  // SolveInstance

        protected override Bitmap Icon
            {
            get
                {
                Bitmap icon = Resources.DefinePierLabels;
                // Making the icon transparent removes the lower-left pixel colour, the same
                // treatment GetObjectsInGroup applies.
                icon.MakeTransparent();
                return icon;
                }
            }  // Icon

        /// <summary>
        /// This GUID must stay stable for saved definitions to load the component.
        /// </summary>
        public override Guid ComponentGuid => new Guid("fb3a4c6c-6833-4322-a0ac-a6e4a2945522");
        }  // public class GetPiers : GH_Component
    }  // namespace Kudu.Get
