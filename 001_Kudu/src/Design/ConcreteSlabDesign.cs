/*
 * Defines a Grasshopper component that reads slab design results (flexure and shear per design
 * station) from the model in Utilities.SapModel and puts them on its outputs. The component has
 * modes, stored as an integer under the "Mode" key. The mode is picked from the context menu and
 * decides which inputs and outputs UpdateParameters builds. When solving, a true Run? input
 * triggers one GetFlexureAndShear call. The returned station coordinates are converted to document
 * units and turned into points, and every result array is written to an output at a fixed index.
 * The output indices must match the order UpdateParameters registers them in.
 */
using Grasshopper.Kernel.Parameters;
using Grasshopper.Kernel;
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Rhino.Geometry;
using System.Linq;
using System.Drawing;

namespace Kudu.Design
{
    public class ConcreteSlabDesign : GH_Component, IGH_VariableParameterComponent
    {
        // https://wiki.csiamerica.com/display/etabsapi/cOFAPI.html#cOFAPI-DesignConcreteSlab.

        public ConcreteSlabDesign()
          : base("Concrete Slab Design*", "CncrtSlbDsgn*",
              "EvteLin.SapModel.DesignConcreteSlab.",
              "Kudu", "+Design")
        {
            string rhinoDocUnitSystemName = Utilities.GetRhinoDocUnitSystemName();
        }
        /// <summary>
        /// Quinary places the component in the fifth exposure group of its tab panel.
        /// </summary>
        public override GH_Exposure Exposure
        {
            get { return GH_Exposure.quinary; }
        }
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var ret = Properties.Resources.DefineSlabSections;
                // MakeTransparent with no argument makes the colour of the bitmap's bottom-left
                // pixel transparent, so the icon's background does not show on the canvas.
                ret.MakeTransparent();
                return ret;
            }
        }
        public override Guid ComponentGuid
        {
            // Saved Grasshopper definitions find the component by this GUID, so changing it would
            // break existing files that use it.
            get { return new Guid("81bc7578-5ba2-4442-acae-8fbd960953a2"); }
        }
        /// <summary>
        /// The parameter manager is not used. UpdateParameters clears and re-registers both inputs
        /// and outputs for the stored mode, so each of these overrides rebuilds the whole parameter
        /// set.
        /// </summary>
        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }
        protected override void RegisterOutputParams(GH_Component.GH_OutputParamManager pManager)
        {
            UpdateParameters(GetMode());
        }

        /// <summary>
        /// Adds one checkable menu item per Mode value and ticks the current one. The item's Tag
        /// carries the enum value so Menu_ChangeMode can read it back.
        /// </summary>
        protected override void AppendAdditionalComponentMenuItems(ToolStripDropDown menu)
        {
            Mode mode = GetMode();
            foreach (Mode value in Utilities.GetEnumValues<Mode>())
            {
                ToolStripMenuItem item = Menu_AppendItem(menu, GetModeName(value), Menu_ChangeMode, true, mode == value);
                // GetModeDescription returns null for a mode it has no case for, so an empty
                // tooltip is used instead.
                item.ToolTipText = GetModeDescription(value) ?? "";
                item.Tag = value;
            }
        }

        /// <summary>
        /// Runs only when a different mode is picked. The undo event is recorded before anything
        /// changes, so undo restores the old parameters and mode. Parameters are rebuilt for the
        /// new mode, the mode is stored, and ExpireSolution(true) forces a recompute with the new
        /// layout.
        /// </summary>
        private void Menu_ChangeMode(object sender, EventArgs e)
        {
            Mode oldMode = GetMode();
            Mode newMode = (Mode)((ToolStripMenuItem)sender).Tag;
            if (oldMode != newMode)
            {
                RecordUndoEvent("Change mode");
                UpdateParameters(newMode);
                SetMode(newMode);
                ExpireSolution(true);
            }
        }

        private Mode GetMode()
        {
            // With nothing stored yet, the mode falls back to DisplayFlexuralDesign, stored as 0.
            return (Mode)GetValue("Mode", (int)(Mode.DisplayFlexuralDesign));
        }

        /// <summary>
        /// Gives the menu and Message label text for a mode, or null for any mode without a case.
        /// </summary>
        private static string GetModeName(Mode mode)
        {
            switch (mode)
            {             
                case Mode.DisplayFlexuralDesign: return "Display Flexural Design";
            }
            return null;
        }

        private static string GetModeDescription(Mode mode)
        {
            switch (mode)
            {
                case Mode.DisplayFlexuralDesign: return "EvteLin.SapModel.DesignConcreteSlab.GetFlexureAndShear()";
            }
            return null;
        }

        /// <summary>
        /// The mode is persisted as its integer value, so saved files depend on the enum's numeric
        /// order.
        /// </summary>
        private void SetMode(Mode mode)
        {
            SetValue("Mode", (int)(mode));
        }

        // Overridden methods

        protected override void ValuesChanged()
        {
            // Grasshopper calls this when stored values such as the mode change. Showing the mode
            // name under the component and clearing old warnings keeps messages from an earlier
            // mode from lingering.
            Message = GetModeName(GetMode());
            ClearRuntimeMessages();
            foreach (var item in Params.Input)
            {
                item.ClearRuntimeMessages();
            }
        }
        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            // Registers this component as the active object in Utilities before any solve
            // iteration begins.
            Utilities.SetGH_ActiveObject(this);

            if (!Utilities.SetConversionFactors())
            {
                return;
            }
        }

        /// <summary>
        /// Does nothing, and sets no outputs, unless input 0 yields a value and that value is true.
        /// Because Run? defaults to false, the model is only queried after the user sets it.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            // 0    Run?
            bool run = false;
            //     set data
            if (!DA.GetData(0, ref run))
            {
                return;
            }
            if (!run)
            {
                return;
            }
            // Conversion factors are set again here and a false result ends the solve, so results
            // are never converted with factors that failed to load.
            if (!Utilities.SetConversionFactors())
            {
                return;
            }
            // Stays 0 if no mode case matches. Otherwise it holds the status code returned by the
            // model call and is passed to output 0.
            int ret = 0;
            switch (GetMode())
            {
                /*
                 * General Output
                 * --------------
                 *
                 * StoryName()        - A Story name in the list of StoryName()
                 * DesignStripName()  - A DesignStrip name in the list of DesignStripName()
                 * Station()          - A design station location measured from the start of the DesignStrip object
                 * ConcWidth()        - A rebar width used in flexural design, for a design station location
                 * FTopCombo()        - A flexural design combo name responsible for the maximum design moment at a design station, at the top of the slab
                 * FTopMoment()       - The maximum design moment at a design station, at the top of the slab
                 * FTopArea()         - The required area of reinforcing steel at a design station, at the top of the slab
                 * FTopAMin()         - The Minimum area of reinforcing steel at a design station, at the top of the slab
                 * FBotCombo()        - A flexural design combo name responsible for the maximum design moment at a design station, at the bottom of the slab
                 * FBotMoment()       - The maximum design moment at a design station, at the bottom of the slab
                 * FBotArea()         - The required area of reinforcing steel at a design station, at the bottom of the slab
                 * FBotAMin()         - The minimum area of reinforcing steel at a design station, at the bottom of the slab
                 * AxialForce()       - The axial force at a design station. Multiple conditions may be defined for each DesignStrip
                 * VCombo()           - A shear design combo name that is responsible for the largest shear design force
                 * VForce()           - The largest factored shear design force at a station. Multiple conditions may be defined for each DesignStrip
                 * VArea()            - The required area of open stirrups at a station. Multiple conditions may be defined for each DesignStrip
                 * Status()           - Design status
                 * GlobalX()          - Global X-coord of a design station
                 * GlobalY()          - Global Y-coord of a design station
                 * Layer()            - Layer of the Station object
                 */
                case Mode.DisplayFlexuralDesign:
                    {
                        // Each array starts empty and is passed by ref, so the call replaces it
                        // with its own result array. The arrays are parallel: entry i of each
                        // describes station i.
                        string[] SN = Array.Empty<string>();
                        string[] DSN = Array.Empty<string>();
                        double[] S = Array.Empty<double>();
                        double[] CW = Array.Empty<double>();
                        string[] FTC = Array.Empty<string>();
                        double[] FTM = Array.Empty<double>();
                        double[] FTA = Array.Empty<double>();
                        double[] FTAM = Array.Empty<double>();
                        string[] FBC = Array.Empty<string>();
                        double[] FBM = Array.Empty<double>();
                        double[] FBA = Array.Empty<double>();
                        double[] FBAM = Array.Empty<double>();
                        double[] AF = Array.Empty<double>();
                        string[] VC = Array.Empty<string>();
                        double[] VF = Array.Empty<double>();
                        double[] VA = Array.Empty<double>();
                        string[] ST = Array.Empty<string>();
                        double[] GX = Array.Empty<double>();
                        double[] GY = Array.Empty<double>();
                        string[] L = Array.Empty<string>();

                        ret = Utilities.SapModel.DesignConcreteSlab.GetFlexureAndShear(ref SN, ref DSN, ref S, ref CW, ref FTC, ref FTM, ref FTA, ref FTAM, ref FBC, ref FBM, ref FBA, ref FBAM, ref AF, ref VC, ref VF, ref VA, ref ST, ref GX, ref GY, ref L);

                        // Only the global coordinates are converted from the model's default
                        // units. Station, width, moment, area and force values go out as returned.
                        Utilities.ConvertFromDefaultUnits(ref GX, Utilities.Unit.AbsoluteDistance);
                        Utilities.ConvertFromDefaultUnits(ref GY, Utilities.Unit.AbsoluteDistance);
                        List<Point3d> points = new List<Point3d>();
                        // One point per GX entry, with Z fixed at 0. GY is indexed by the same i,
                        // so it must be at least as long as GX. For example, GX {0, 5} and GY {2,
                        // 3} become points (0,2,0) and (5,3,0).
                        for (int i = 0; i < GX.Count(); i++)
                        {
                            points.Add(new Point3d(GX[i], GY[i], 0));
                        }

                        // Output indices here must match the registration order in
                        // UpdateParameters. Index 18 takes the combined points rather than
                        // separate X and Y lists.
                        DA.SetData(0, ret);
                        DA.SetDataList(1, SN.ToList());
                        DA.SetDataList(2, DSN.ToList());
                        DA.SetDataList(3, S.ToList());
                        DA.SetDataList(4, CW.ToList());
                        DA.SetDataList(5, FTC.ToList());
                        DA.SetDataList(6, FTM.ToList());
                        DA.SetDataList(7, FTA.ToList());
                        DA.SetDataList(8, FTAM.ToList());
                        DA.SetDataList(9, FBC.ToList());
                        DA.SetDataList(10, FBM.ToList());
                        DA.SetDataList(11, FBA.ToList());
                        DA.SetDataList(12, FBAM.ToList());
                        DA.SetDataList(13, AF.ToList());
                        DA.SetDataList(14, VC.ToList());
                        DA.SetDataList(15, VF.ToList());
                        DA.SetDataList(16, VA.ToList());
                        DA.SetDataList(17, ST.ToList());
                        DA.SetDataList(18, points);
                        DA.SetDataList(19, L.ToList());
                        break;
                    }
            }

            // Check for a return value of zero.
            if (!Utilities.CheckRet(ret))
            {
            }
        }
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
        }
        /// <summary>
        /// Inserting and removing parameters from the canvas is refused on both sides, so the
        /// parameter layout can only change through the mode menu.
        /// </summary>
        public bool CanInsertParameter(GH_ParameterSide side, int index)
        {
            return false;
        }
        public bool CanRemoveParameter(GH_ParameterSide side, int index)
        {
            return false;
        }
        public IGH_Param CreateParameter(GH_ParameterSide side, int index)
        {
            return null;
        }
        /// <summary>
        /// Returning true lets Grasshopper complete any parameter removal it starts, although
        /// CanRemoveParameter never allows one from the canvas.
        /// </summary>
        public bool DestroyParameter(GH_ParameterSide side, int index)
        {
            return true;
        }
        public void VariableParameterMaintenance()
        {
        }

        /// <summary>
        /// Rebuilds the entire parameter layout for a mode. Params.Clear removes every input and
        /// output, then each one is registered at an explicit index. A mode without a case is left
        /// with no parameters. OnParametersChanged makes Grasshopper refresh the component's
        /// layout.
        /// </summary>
        private void UpdateParameters(Mode mode)
        {
            switch (mode)
            {
                case Mode.DisplayFlexuralDesign:
                    {
                        // Clear parameters
                        Params.Clear();

                        // 0    Run?
                        Params.RegisterInputParam(NewRunParam(), 0);

                        // 0    Ret
                        Params.RegisterOutputParam(NewRetParam(), 0);

                        // 1    StoryName
                        Params.RegisterOutputParam(NewSNParam(), 1);
                        // 2    DesignStripName
                        Params.RegisterOutputParam(NewDSNParam(), 2);
                        // 3    Station
                        Params.RegisterOutputParam(NewSParam(), 3);
                        // 4    ConcWidth
                        Params.RegisterOutputParam(NewCWParam(), 4);
                        // 5    FTopCombo
                        Params.RegisterOutputParam(NewFTCParam(), 5);
                        // 6    FTopMoment
                        Params.RegisterOutputParam(NewFTMParam(), 6);
                        // 7    FTopArea
                        Params.RegisterOutputParam(NewFTAParam(), 7);
                        // 8    FTopAMin
                        Params.RegisterOutputParam(NewFTAMParam(), 8);
                        // 9    FBotCombo
                        Params.RegisterOutputParam(NewFBCParam(), 9);
                        // 10   FBotMoment
                        Params.RegisterOutputParam(NewFBMParam(), 10);
                        // 11   FBotArea
                        Params.RegisterOutputParam(NewFBAParam(), 11);
                        // 12   FBotAMin
                        Params.RegisterOutputParam(NewFBAMParam(), 12);
                        // 13   AxialForce
                        Params.RegisterOutputParam(NewAFParam(), 13);
                        // 14   VCombo
                        Params.RegisterOutputParam(NewVCParam(), 14);
                        // 15   VForce
                        Params.RegisterOutputParam(NewVFParam(), 15);
                        // 16   VArea
                        Params.RegisterOutputParam(NewVAParam(), 16);
                        // 17   Status
                        Params.RegisterOutputParam(NewStatusParam(), 17);
                        // 18   GlobalXY
                        Params.RegisterOutputParam(NewGXYParam(), 18); 
                        // 19   Layer
                        Params.RegisterOutputParam(NewLayerParam(), 19);
                        // Output 18 is a single point parameter fed from both GlobalX and GlobalY,
                        // so there are 20 outputs where the result call returns 20 arrays plus a
                        // status code.
                        break;
                    }
            }
            Params.OnParametersChanged();
        }

        /// <summary>
        /// Each value needs a case in GetModeName, GetModeDescription, UpdateParameters and
        /// SolveInstance. Because modes are stored as integers, new values should be appended so
        /// saved files keep their mode.
        /// </summary>
        public enum Mode
        {
            DisplayFlexuralDesign,
        }
        /// <summary>
        /// Builds the required boolean trigger input. Its persistent value of false keeps the
        /// component from querying the model until the user sets it to true.
        /// </summary>
        internal static IGH_Param NewRunParam()
        {
            var param = new Param_Boolean
            {
                Name = "Run?",
                NickName = "R?",
                Description = "Run?",
                Access = GH_ParamAccess.item,
                Optional = false,
            };
            param.SetPersistentData(new object[] { false });
            return param;
        }
        /// <summary>
        /// Output for the integer status code returned by the model call, which SolveInstance
        /// passes on unchanged.
        /// </summary>
        internal static IGH_Param NewRetParam()
        {
            return new Param_Integer()
            {
                Name = "Ret",
                NickName = "R",
                Description = "Ret",
                Access = GH_ParamAccess.item
            };
        }
        /// <summary>
        /// Each of the builders below returns a new item-access output parameter. Only the type,
        /// name and nickname differ between them. This one carries the story names for output 1.
        /// </summary>
        internal static IGH_Param NewSNParam()
        {
            return new Param_String()
            {
                Name = "StoryName",
                NickName = "SN",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewDSNParam()
        {
            return new Param_String()
            {
                Name = "DesignStripName",
                NickName = "DSN",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        /// <summary>
        /// Station positions for output 3, passed on without unit conversion.
        /// </summary>
        internal static IGH_Param NewSParam()
        {
            return new Param_Number()
            {
                Name = "Station",
                NickName = "S",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewCWParam()
        {
            return new Param_Number()
            {
                Name = "ConcWidth",
                NickName = "CW",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFTCParam()
        {
            return new Param_String()
            {
                Name = "FTopCombo",
                NickName = "FTC",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFTMParam()
        {
            return new Param_Number()
            {
                Name = "FTopMoment",
                NickName = "FTM",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFTAParam()
        {
            return new Param_Number()
            {
                Name = "FTopArea",
                NickName = "FTA",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFTAMParam()
        {
            return new Param_Number()
            {
                Name = "FTopAMin",
                NickName = "FTAM",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFBCParam()
        {
            return new Param_String()
            {
                Name = "FBotCombo",
                NickName = "FBC",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFBMParam()
        {
            return new Param_Number()
            {
                Name = "FBotMoment",
                NickName = "FBM",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }

        internal static IGH_Param NewFBAParam()
        {
            return new Param_Number()
            {
                Name = "FBotArea",
                NickName = "FBA",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewFBAMParam()
        {
            return new Param_Number()
            {
                Name = "FBotAMin",
                NickName = "FBAM",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewAFParam()
        {
            return new Param_Number()
            {
                Name = "AxialForce",
                NickName = "AF",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewVCParam()
        {
            return new Param_String()
            {
                Name = "VCombo",
                NickName = "VC",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewVFParam()
        {
            return new Param_Number()
            {
                Name = "VForce",
                NickName = "VF",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewVAParam()
        {
            return new Param_Number()
            {
                Name = "VArea",
                NickName = "VA",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        internal static IGH_Param NewStatusParam()
        {
            return new Param_String()
            {
                Name = "Status",
                NickName = "S",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        /// <summary>
        /// Point output for index 18. Its points come from GlobalX and GlobalY after conversion,
        /// with Z set to 0.
        /// </summary>
        internal static IGH_Param NewGXYParam()
        {
            return new Param_Point()
            {
                Name = "GlobalXY",
                NickName = "GXY",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }
        /// <summary>
        /// String output for index 19, carrying the layer name returned for each station.
        /// </summary>
        internal static IGH_Param NewLayerParam()
        {
            return new Param_String()
            {
                Name = "Layer",
                NickName = "L",
                Description = "",
                Access = GH_ParamAccess.item
            };
        }

    }
}
