using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Grasshopper.Kernel;
using EvteLin;

namespace Kudu.Get
{
    public class GetDeckSectionProperties : GH_Component
    {
        public GetDeckSectionProperties()
          : base("Get Deck Section Properties", "GtDckSctnPrprts",
              "EvteLin.SapModel.PropArea.GetDeck(). Retrieves property data for a deck section.",
              "Kudu", "+Get")
        {
            // This queries the Rhino document's unit system when the component is constructed.
            Utilities.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure
        {
            get
            {
                return GH_Exposure.secondary;
            }
        }

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Returns zero if the property data is successfully retrieved; otherwise it returns a nonzero value.", GH_ParamAccess.list);
            pManager.AddTextParameter("Name", "N", "The name of an existing deck property.", GH_ParamAccess.list);
            pManager.AddGenericParameter("DeckType", "DT", "This is one of the items in the eDeckType enumeration.", GH_ParamAccess.list);
            pManager.AddGenericParameter("ShellType", "ST", "This is one of the items in the eShellType enumeration.", GH_ParamAccess.list);
            pManager.AddTextParameter("MatProp", "MP", "The name of the material property for the area property. This item does not apply when ShellType is Layered.", GH_ParamAccess.list);
            pManager.AddNumberParameter("Thickness", "T", "The membrane thickness. [L] This item does not apply when ShellType is Layered.", GH_ParamAccess.list);
            pManager.AddIntegerParameter("color", "c", "The display color assigned to the property.", GH_ParamAccess.list);
            pManager.AddTextParameter("notes", "n", "The notes, if any, assigned to the property.", GH_ParamAccess.list);
            pManager.AddTextParameter("GUID", "G", "The GUID (global unique identifier), if any, assigned to the property.", GH_ParamAccess.list);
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

            // Restoring the model's units is attempted only while a model is attached, and it runs
            // after every solve, including solves that returned early.
            if (Utilities.IsAttached())
            {
                Utilities.SetSapModelTempPresentUnits();
            }
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            // Nothing is read from the model unless Run? is supplied and true, so the component
            // can sit idle on the canvas.
            if (!DA.GetData("Run?", ref run)) { return; }
            if (!run) { return; }

            // When the conversion factors cannot be set, every output is left empty.
            if (!Utilities.SetConversionFactors()) { return; }

            #region Get values

            // Get list of all area/shell sections.
            int numberNames = 0;
            string[] MyName = null;
            Utilities.SapModel.PropArea.GetNameList(ref numberNames, ref MyName);

            //PropArea.GetDeck output.

            // This is a variable containing the value of the deck type, such as
            // eDeckType.Filled, eDeckType.Unfilled or eDeckType.SolidSlab.
            eDeckType DeckType = eDeckType.Filled;

            // This is a variable containing the value of the shell type, such as
            // eShellType.ShellThin, eShellType.ShellThick, eShellType.Membrane or eShellType.Layered.
            eShellType ShellType = eShellType.Membrane;

            // This is the name of the material property for the area property.
            // This item does not apply when ShellType is Layered.
            string MatProp = null;

            // The membrane thickness. [L] This item does not apply when ShellType is Layered.
            double Thickness = 0;

            // The display color assigned to the property.
            int color = 0;

            // The notes, if any, assigned to the property.
            string notes = null;

            // The GUID (global unique identifier), if any, assigned to the property.
            string GUID = null;

            // Lists to contain values from each iteration.
            List<int> RetL = new List<int>();
            List<string> NameL = new List<string>();
            List<string> DeckTypeL = new List<string>();
            List<string> ShellTypeL = new List<string>();
            List<string> MatPropL = new List<string>();
            List<double> ThicknessL = new List<double>();
            List<int> colorL = new List<int>();
            List<string> notesL = new List<string>();
            List<string> GUIDL = new List<string>();

            // The out variables are declared once and reused, so each GetDeck call overwrites the
            // values left by the previous name. Only the call's own results reach the lists.
            for (int j = 0; j < numberNames; j++)
            {
                // Get values from the current iteration.
                int retCurrent = Utilities.SapModel.PropArea.GetDeck(MyName[j], ref DeckType, ref ShellType, ref MatProp, ref Thickness, ref color, ref notes, ref GUID);
                Utilities.ConvertFromDefaultUnits(ref Thickness, Utilities.Unit.AbsoluteDistance);

                // Convert enum output types to strings.
                string ST = null;
                // Any shell type outside these four leaves ST null, which then appears as a null
                // entry in the ShellType output.
                if (ShellType == eShellType.ShellThin)
                    ST = "ShellThin";
                else if (ShellType == eShellType.ShellThick)
                    ST = "ShellThick";
                else if (ShellType == eShellType.Membrane)
                    ST = "Membrane";
                else if (ShellType == eShellType.Layered)
                    ST = "Layered";

                // A name whose GetDeck call returns nonzero is dropped from every list, so the
                // nine outputs stay the same length and index-aligned with each other. They may
                // then be shorter than the name list.
                if (retCurrent == 0)
                {
                    // Add the values to the lists.
                    RetL.Add(retCurrent);
                    NameL.Add(MyName[j]);
                    // DeckType is exported as its enum name text, while ShellType uses the mapped
                    // strings above.
                    DeckTypeL.Add(DeckType.ToString());
                    ShellTypeL.Add(ST);
                    MatPropL.Add(MatProp);
                    ThicknessL.Add(Thickness);
                    colorL.Add(color);
                    notesL.Add(notes);
                    GUIDL.Add(GUID);

                    // Check for error.
                    Utilities.CheckRet(retCurrent);
                }
            }

            // The output indices must follow the order used in RegisterOutputParams: 0 Ret, 1
            // Name, 2 DeckType and so on up to 8 GUID.
            DA.SetDataList(0, RetL);
            DA.SetDataList(1, NameL);
            DA.SetDataList(2, DeckTypeL);
            DA.SetDataList(3, ShellTypeL);
            DA.SetDataList(4, MatPropL);
            DA.SetDataList(5, ThicknessL);
            DA.SetDataList(6, colorL);
            DA.SetDataList(7, notesL);
            DA.SetDataList(8, GUIDL);
            #endregion
        }

        /// <summary>
        /// Provides an Icon for the component.
        /// </summary>
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                System.Drawing.Bitmap Icon = Properties.Resources.DefineDeckSections;
                // MakeTransparent acts on the resource bitmap each time the icon is requested.
                Icon.MakeTransparent();
                return Icon;
            }
        }

        /// <summary>
        /// Gets the unique ID for this component. Do not change this ID after release.
        /// </summary>
        public override Guid ComponentGuid
        {
            // Saved definitions find this component by this Guid.
            get { return new Guid("8b541d9b-1778-485f-8b51-84ae1df625af"); }
        }
    }
}
