/*
 * Reads the point, distributed or temperature loads assigned to frames from the attached model
 * through Utilities.SapModel.FrameObj and sends them to Grasshopper outputs, with values converted
 * out of the model's default units. The chosen mode is stored as an integer under the key "Mode"
 * with GetValue and SetValue. UpdateParameters rebuilds every input and output for that mode, and
 * it is called at registration and from the context menu. The output indices used in SolveInstance
 * must match the order in which UpdateParameters registers outputs for the same mode. Each solve
 * runs BeforeSolveInstance, then SolveInstance once per iteration, then AfterSolveInstance.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

using Grasshopper.Kernel;
using Grasshopper.Kernel.Parameters;
using Grasshopper.Kernel.Types;

namespace Kudu.Get
{
    /// <summary>
    /// Represents the GetFrameLoadAssigns* Component.
    /// </summary>
    public class GetFrameLoadAssigns : GH_Component, IGH_VariableParameterComponent
    {
        /// <summary>
        /// Before any mode has been stored, GetMode returns Point, so a new component starts in
        /// Point mode.
        /// </summary>
        public GetFrameLoadAssigns()
            : base("Get Frame Load Assigns*", "GtFrmLdAssgns*", "EvteLin.SapModel.FrameObj.", "Kudu", "+Get")
        {
            // The return value of this call is discarded.
            Utilities.GetRhinoDocUnitSystemName();

            // Sets Message to the stored mode's name so the label under the component shows the
            // mode before the first solve.
            ValuesChanged();
        }
        /// <summary>
        /// The senary exposure level sets which group of the "+Get" panel the component appears in.
        /// </summary>
        public override GH_Exposure Exposure
        {
            get
            {
                return GH_Exposure.senary;
            }
        }
        /// <summary>
        /// pManager is not used. Inputs and outputs are both added through Params by
        /// UpdateParameters.
        /// </summary>
        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            #region mode
            // UpdateParameters clears and re-registers both sides. The output registration call
            // below repeats the same rebuild, and the second rebuild replaces the first.
            UpdateParameters(GetMode());
            #endregion
        }
        protected override void RegisterOutputParams(GH_Component.GH_OutputParamManager pManager)
        {
            #region mode
            // This gives the same rebuild as in RegisterInputParams, for the mode that is stored
            // at the time of the call.
            UpdateParameters(GetMode());
            #endregion
        }

        #region mode
        /// <summary>
        /// The members have the underlying values 0, 1 and 2, and these integers are what is stored
        /// under "Mode". Reordering the members would change which mode a saved value loads as.
        /// </summary>
        public enum Mode
        {
            Point, Distributed, Temperature
        }

        /// <summary>
        /// Removes every parameter and registers a new set for the mode. The inputs are always Run
        /// (0), Name (1) and ItemType (2). Point has 11 outputs (indices 0 to 10), Distributed has
        /// 14 (0 to 13) and Temperature has 8 (0 to 7). Each factory call creates a new parameter
        /// object with no connections, so wires into the old parameters are not carried over.
        /// </summary>
        private void UpdateParameters(Mode mode)
        {
            switch (mode)
            {
                case Mode.Point:
                    Params.Clear();
                    // Run must be at input index 0 and Name at index 1, because SolveInstance
                    // reads data by these indices.
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(Name());
                    Params.RegisterInputParam(ItemType());

                    Params.RegisterOutputParam(Ret());
                    // Name() is called again, so the output gets its own parameter instance
                    // separate from the input one. SolveInstance echoes the input name here at
                    // output index 1.
                    Params.RegisterOutputParam(Name());
                    Params.RegisterOutputParam(NumberItems());
                    Params.RegisterOutputParam(FrameName());
                    Params.RegisterOutputParam(LoadPat());
                    Params.RegisterOutputParam(MyType());
                    Params.RegisterOutputParam(CSys());
                    Params.RegisterOutputParam(Dir());
                    Params.RegisterOutputParam(RelDist());
                    // Dist comes after RelDist at index 9, and SolveInstance writes the distance
                    // array there.
                    Params.RegisterOutputParam(Dist());
                    Params.RegisterOutputParam(Val());
                    break;


                /// <summary>
                /// Returns a count of the "frame local" distributed loads assigned to a frame object, and optionally returns other information about the loads.
                /// </summary>
                case Mode.Distributed:
                    Params.Clear();
                    Params.RegisterInputParam(Run());
                    Params.RegisterInputParam(Name());
                    Params.RegisterInputParam(ItemType());

                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(Name());
                    Params.RegisterOutputParam(NumberItems());
                    Params.RegisterOutputParam(FrameName());
                    Params.RegisterOutputParam(LoadPat());
                    Params.RegisterOutputParam(MyType());
                    Params.RegisterOutputParam(CSys());
                    Params.RegisterOutputParam(Dir());
                    // The distributed outputs run in pairs: RelDist1 and RelDist2, then Dist1 and
                    // Dist2, then Val1 and Val2. This matches indices 8 to 13 in SolveInstance.
                    Params.RegisterOutputParam(RelDist1());
                    Params.RegisterOutputParam(RelDist2());
                    Params.RegisterOutputParam(Dist1());
                    Params.RegisterOutputParam(Dist2());
                    Params.RegisterOutputParam(Val1());
                    Params.RegisterOutputParam(Val2());
                    break;


                /// <summary>
                /// Returns a count of the temperature load assigned to a frame object, and optionally returns the name of the load pattern and the value of the temperature load.
                /// </summary>
                case Mode.Temperature:
                    Params.Clear();
                    // The explicit indices 0 and 1 are the same positions that plain appending
                    // would give after Params.Clear.
                    Params.RegisterInputParam(Run(), 0);
                    Params.RegisterInputParam(Name(), 1);
                    Params.RegisterInputParam(ItemType());

                    Params.RegisterOutputParam(Ret());
                    Params.RegisterOutputParam(Name());
                    Params.RegisterOutputParam(NumberItems());
                    Params.RegisterOutputParam(FrameName());
                    Params.RegisterOutputParam(LoadPat());
                    Params.RegisterOutputParam(MyType());
                    // Temperature has no CSys, Dir or distance outputs, so Val moves up to index 6
                    // and PatternName is at 7.
                    Params.RegisterOutputParam(Val());
                    Params.RegisterOutputParam(PatternName());
                    break;
            }
            // Tells the component that its parameter layout has changed, so the display can update
            // to the new set.
            Params.OnParametersChanged();
        }


        /// <summary>
        /// Reads the stored integer and casts it, with Point (0) as the default. For example, a
        /// stored 1 gives Distributed. A stored value outside 0 to 2 matches no case in any switch
        /// here, so no parameters would be registered and nothing would be solved.
        /// </summary>
        private Mode GetMode()
        {
            return (Mode)GetValue("Mode", (int)Mode.Point);
        }

        /// <summary>
        /// Gets all values of a given enum type.
        /// </summary>
        /// <typeparam name="T">Any enum type.</typeparam>
        /// <returns>All values defined for that enum type.</returns>
        public static IEnumerable<T> GetEnumValues<T>()
        {
            // Enum.GetValues returns the members in order of their underlying values, so the menu
            // lists Point, Distributed and Temperature in that order.
            return Enum.GetValues(typeof(T)).Cast<T>();
        }

        /// <summary>
        /// Gives the text used for both the menu item and Message. It returns null for a value that
        /// is not a defined member.
        /// </summary>
        private static string? GetModeName(Mode mode)
        {
            switch (mode)
            {
                case Mode.Point:
                    return "Point";
                case Mode.Distributed:
                    return "Distributed";
                case Mode.Temperature:
                    return "Temperature";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Gives the tooltip text for each menu item. The call sites turn null into an empty
        /// string.
        /// </summary>
        private static string? GetModeDescription(Mode mode)
        {
            switch (mode)
            {
                case Mode.Point:
                    return "EvteLin.SapModel.FrameObj.GetLoadPoint()";
                case Mode.Distributed:
                    return "EvteLin.SapModel.FrameObj.GetLoadDistributed()";
                case Mode.Temperature:
                    return "EvteLin.SapModel.FrameObj.GetLoadTemperature()";
                default:
                    return null;
            }
        }

        /// <summary>
        /// Adds one checkable menu item per mode and checks the item for the current mode. The Tag
        /// stores the Mode value, which Menu_changeMode reads back.
        /// </summary>
        protected override void AppendAdditionalComponentMenuItems(ToolStripDropDown menu)
        {
            var selected = GetMode();
            foreach (Mode mode in GetEnumValues<Mode>())
            {
                // The boolean arguments are enabled (always true) and checked (true only for the
                // current mode).
                var item = GH_DocumentObject.Menu_AppendItem(menu, GetModeName(mode), Menu_changeMode, true, selected == mode);
                item.ToolTipText = GetModeDescription(mode) ?? "";
                item.Tag = mode;
            }
        }

        private void SetMode(Mode mode)
        {
            // Stores the mode as its integer value, which GetMode casts back.
            SetValue("Mode", (int)mode);
        }

        /// <summary>
        /// Refreshes the mode label and clears leftover runtime messages from the component and
        /// from each current input, so warnings from an earlier solve do not stay visible.
        /// </summary>
        protected override void ValuesChanged()
        {
            Message = GetModeName(GetMode());
            ClearRuntimeMessages();
            foreach (var param in Params.Input)
                param.ClearRuntimeMessages();
        }

        /// <summary>
        /// Handles a click on a mode menu item. If the clicked mode is already current, nothing
        /// happens, so no undo record is made and no re-solve is started.
        /// </summary>
        private void Menu_changeMode(object sender, EventArgs e)
        {
            var oldMode = GetMode();
            var newMode = (Mode)((ToolStripMenuItem)sender).Tag;
            if (oldMode != newMode)
            {
                // The undo event is recorded before the parameters and stored value change, so
                // that undo returns the component to the old layout and mode.
                RecordUndoEvent("Change mode");
                // The new mode is passed in as an argument, so the rebuild does not depend on
                // SetMode having run first.
                UpdateParameters(newMode);
                SetMode(newMode);
                Message = GetModeName(newMode);
                // Passing true asks for a new solution right away, so the outputs are rebuilt for
                // the new mode.
                ExpireSolution(true);
            }
        }

        #endregion


        #region variable inputs
        /// <summary>
        /// Users cannot add or remove parameters by hand. The parameter set changes only when the
        /// mode changes.
        /// </summary>
        public bool CanInsertParameter(GH_ParameterSide side, int index)
        {
            return false;
        }
        public bool CanRemoveParameter(GH_ParameterSide side, int index)
        {
            return false;
        }
        public IGH_Param? CreateParameter(GH_ParameterSide side, int index)
        {
            return null;
        }
        /// <summary>
        /// Returning true permits removal of any parameter the framework asks to destroy. It is
        /// reachable only when insertion and removal are allowed, and both are refused above.
        /// </summary>
        public bool DestroyParameter(GH_ParameterSide side, int index)
        {
            return true;
        }
        public void VariableParameterMaintenance()
        {
        }
        #endregion


        #region shared members

        /// <summary>
        /// Runs once before all iterations of a solve. It registers this component as the active
        /// Grasshopper object in Utilities and prepares the unit conversion factors.
        /// </summary>
        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Utilities.SetGH_ActiveObject(this);

            // This check returns at the end of the method, so its result does not change what
            // happens next here.
            if (!Utilities.SetConversionFactors())
                return;
        }
        /// <summary>
        /// Runs once after all iterations. If a model is attached,
        /// Utilities.SetSapModelTempPresentUnits is called on it.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();

            if (Utilities.IsAttached())
                Utilities.SetSapModelTempPresentUnits();
        }

        /// <summary>
        /// Runs once per data iteration. If Run is missing or false, it returns before any model
        /// call and leaves the outputs empty. The Run input's persistent data is false, so the
        /// component stays idle until Run is set to true.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            var run = false; if (!DA.GetData(0, ref run)) return;
            if (!run)
                return;

            // Conversion factors are checked again for each iteration, and the iteration is
            // skipped if they cannot be set.
            if (!Utilities.SetConversionFactors())
                return;

            // Each array starts empty and is passed by ref to the FrameObj call, which fills it.
            // Whatever a call leaves in them is what goes to the outputs.
            int ret = 0;
            // name starts out null. It keeps that value when the Name input has no data, and is
            // then passed to the model call and echoed on output 1.
            string name = default!;
            int numberItems = 0;
            string[] frameName = new string[0];
            string[] loadPat = new string[0];
            int[] myType = new int[0];
            int[] dir = new int[0];
            double[] value = new double[0];
            string[] csys = new string[0];
            double[] relDist = new double[0];
            string[] patternName = new string[0];

            switch (GetMode())
            {
                case Mode.Point:
                    double[] distance = new double[0];
                    // DA.GetData returns false when Name has no data. This decides whether the
                    // call can go ahead.
                    bool namedPoint = DA.GetData(1, ref name);
                    // ItemType is optional. If it has no data, the default of 0 is kept, and it is
                    // cast directly to eItemType: 0 for Object, 1 for Group, 2 for
                    // SelectedObjects, which needs no name.
                    int itemTypePoint = 0; DA.GetData(2, ref itemTypePoint);
                    // Without a name, only SelectedObjects (2) is allowed to continue. For
                    // example, ItemType 0 with no Name returns with no outputs, while ItemType 2
                    // with no Name calls the model with a null name.
                    if (!namedPoint && itemTypePoint != 2) return;
                    ret = Utilities.SapModel.FrameObj.GetLoadPoint(name, ref numberItems, ref frameName, ref loadPat, ref myType, ref csys, ref dir, ref relDist, ref distance, ref value, (EvteLin.eItemType)itemTypePoint);
                    // CheckRet is called with the status code before the units are converted. The
                    // same ret value is still sent to output 0 afterwards.
                    Utilities.CheckRet(ret);
                    // Only the absolute distances are converted. relDist is passed to the output
                    // unchanged.
                    Utilities.ConvertFromDefaultUnits(ref distance, Utilities.Unit.AbsoluteDistance);

                    // numberItems is used as the count for myType and value, so both must have at
                    // least that many entries. A load with a type other than 1 or 2 keeps its
                    // value unconverted.
                    for (int i = 0; i < numberItems; i++)
                    {
                        switch (myType[i])
                        {
                            case 1: // force
                                // A point load of type 1 is a force, so it is converted with the
                                // Force unit. Type 2 is a moment and uses the Moment unit.
                                Utilities.ConvertFromDefaultUnits(ref value[i], Utilities.Unit.Force);
                                break;
                            case 2: // moment
                                Utilities.ConvertFromDefaultUnits(ref value[i], Utilities.Unit.Moment);
                                break;
                        }
                    }

                    // These indices follow the Point output order in UpdateParameters: Ret, Name,
                    // NumberItems, FrameName, LoadPat, MyType, CSys, Dir, RelDist, Dist, Val.
                    DA.SetData(0, ret);
                    DA.SetData(1, name);
                    DA.SetData(2, numberItems);
                    DA.SetDataList(3, frameName.ToList());
                    DA.SetDataList(4, loadPat.ToList());
                    DA.SetDataList(5, myType.ToList());
                    DA.SetDataList(6, csys.ToList());
                    DA.SetDataList(7, dir.ToList());
                    DA.SetDataList(8, relDist.ToList());
                    DA.SetDataList(9, distance.ToList());
                    DA.SetDataList(10, value.ToList());
                    break;


                /// <summary>
                /// Returns a count of the "frame local" distributed loads assigned to a frame object, and optionally returns other information about the loads.
                /// </summary>
                case Mode.Distributed:
                    // These arrays exist only in the Distributed case, and each receives a start
                    // or end value for each load.
                    double[] relDist1 = new double[0];
                    double[] relDist2 = new double[0];
                    double[] dist1 = new double[0];
                    double[] dist2 = new double[0];
                    double[] val1 = new double[0];
                    double[] val2 = new double[0];
                    bool namedDist = DA.GetData(1, ref name);
                    int itemTypeDist = 0; DA.GetData(2, ref itemTypeDist);
                    // Uses the same name rule as Point mode: a missing Name is allowed only when
                    // ItemType is 2.
                    if (!namedDist && itemTypeDist != 2) return;
                    ret = Utilities.SapModel.FrameObj.GetLoadDistributed(name, ref numberItems, ref frameName, ref loadPat, ref myType, ref csys, ref dir, ref relDist1, ref relDist2, ref dist1, ref dist2, ref val1, ref val2, (EvteLin.eItemType)itemTypeDist);
                    Utilities.CheckRet(ret);
                    // Both end distances are converted as whole arrays. relDist1 and relDist2 are
                    // passed through unchanged.
                    Utilities.ConvertFromDefaultUnits(ref dist1, Utilities.Unit.AbsoluteDistance);
                    Utilities.ConvertFromDefaultUnits(ref dist2, Utilities.Unit.AbsoluteDistance);

                    for (int i = 0; i < numberItems; i++)
                    {
                        switch (myType[i])
                        {
                            case 1: // force
                                // A distributed load's values are per unit length. Type 1 uses
                                // Force_Length and type 2 uses Moment_Length, and the start and
                                // end values of a load are converted in the same way.
                                Utilities.ConvertFromDefaultUnits(ref val1[i], Utilities.Unit.Force_Length);
                                Utilities.ConvertFromDefaultUnits(ref val2[i], Utilities.Unit.Force_Length);
                                break;
                            case 2: // moment
                                Utilities.ConvertFromDefaultUnits(ref val1[i], Utilities.Unit.Moment_Length);
                                Utilities.ConvertFromDefaultUnits(ref val2[i], Utilities.Unit.Moment_Length);
                                break;
                        }
                    }

                    // These indices match the 14 Distributed outputs, with the start and end pairs
                    // at indices 8 to 13.
                    DA.SetData(0, ret);
                    DA.SetData(1, name);
                    DA.SetData(2, numberItems);
                    DA.SetDataList(3, frameName.ToList());
                    DA.SetDataList(4, loadPat.ToList());
                    DA.SetDataList(5, myType.ToList());
                    DA.SetDataList(6, csys.ToList());
                    DA.SetDataList(7, dir.ToList());
                    DA.SetDataList(8, relDist1.ToList());
                    DA.SetDataList(9, relDist2.ToList());
                    DA.SetDataList(10, dist1.ToList());
                    DA.SetDataList(11, dist2.ToList());
                    DA.SetDataList(12, val1.ToList());
                    DA.SetDataList(13, val2.ToList());
                    break;


                /// <summary>
                /// Returns a count of the temperature load assigned to a frame object, and optionally returns the name of the load pattern and the value of the temperature load.
                /// </summary>
                case Mode.Temperature:
                    bool namedTemp = DA.GetData(1, ref name);
                    int itemTypeTemp = 0; DA.GetData(2, ref itemTypeTemp);
                    // Uses the same name rule as the other modes.
                    if (!namedTemp && itemTypeTemp != 2) return;
                    patternName = new string[0];
                    // Temperature loads fill only value and patternName besides the shared arrays.
                    // csys, dir and relDist stay empty and are not output in this mode.
                    ret = Utilities.SapModel.FrameObj.GetLoadTemperature(name, ref numberItems, ref frameName, ref loadPat, ref myType, ref value, ref patternName, (EvteLin.eItemType)itemTypeTemp);
                    Utilities.CheckRet(ret);

                    for (int i = 0; i < numberItems; i++)
                    {
                        switch (myType[i])
                        {
                            // Type 1 values are converted with TemperatureChange. Types 2 and 3
                            // are gradients along the local 2 and 3 axes and both use
                            // TemperatureGradient. Any other type is left unchanged.
                            case 1: // temperature change
                                Utilities.ConvertFromDefaultUnits(ref value[i], Utilities.Unit.TemperatureChange);
                                break;
                            case 2: // gradient along the local 2 axis
                                Utilities.ConvertFromDefaultUnits(ref value[i], Utilities.Unit.TemperatureGradient);
                                break;
                            case 3: // gradient along the local 3 axis
                                Utilities.ConvertFromDefaultUnits(ref value[i], Utilities.Unit.TemperatureGradient);
                                break;
                        }
                    }

                    // These indices match the eight Temperature outputs: Ret, Name, NumberItems,
                    // FrameName, LoadPat, MyType, Val, PatternName.
                    DA.SetData(0, ret);
                    DA.SetData(1, name);
                    DA.SetData(2, numberItems);
                    DA.SetDataList(3, frameName.ToList());
                    DA.SetDataList(4, loadPat.ToList());
                    DA.SetDataList(5, myType.ToList());
                    DA.SetDataList(6, value.ToList());
                    DA.SetDataList(7, patternName.ToList());
                    break;
            }
        }
        #endregion


        #region Input and output methods
        protected override Bitmap Icon
        {
            get
            {
                // Loads the bitmap from the project resources, and MakeTransparent makes the
                // bitmap's default transparent colour see-through before it is returned.
                var i = Properties.Resources.AssignFrameLoads;
                i.MakeTransparent();
                return i;
            }
        }
        public override Guid ComponentGuid
        {
            // Grasshopper uses this fixed GUID to find the component type when a saved document is
            // loaded, so changing it would stop existing definitions from finding this component.
            get { return new Guid("7eefc6d7-47f1-4d84-aafb-764c3d3da104"); }
        }

        /// <summary>
        /// The input is required. Its persistent value of false keeps SolveInstance from calling
        /// the model until the user sets it to true.
        /// </summary>
        internal static IGH_Param Run()
        {
            var param = new Param_Boolean()
            {
                Name = "Run?",
                NickName = "R?",
                Description = "Run?",
                Access = GH_ParamAccess.item,
                Optional = false
            };
            param.SetPersistentData(false);
            return param;
        }
        /// <summary>
        /// This factory is used for both the optional Name input and the Name output. Being
        /// optional lets SelectedObjects mode run without a name.
        /// </summary>
        internal static IGH_Param Name()
        {
            var param = new Param_String()
            {
                Name = "Name",
                NickName = "N",
                Description = "The name of an existing frame object or group depending on the value of the ItemType item.",
                Access = GH_ParamAccess.item,
                Optional = true
            };
            return param;
        }
        internal static IGH_Param LoadPat()
        {
            var param = new Param_String()
            {
                Name = "LoadPat",
                NickName = "L",
                Description = "The name of the load pattern.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// In Temperature mode, the same output carries types 1 to 3 rather than the 1 or 2 its
        /// description gives.
        /// </summary>
        internal static IGH_Param MyType()
        {
            var param = new Param_Integer()
            {
                Name = "MyType",
                NickName = "M",
                Description = "This is 1 or 2, indicating the type of distributed load.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        internal static IGH_Param Dir()
        {
            var param = new Param_Integer()
            {
                Name = "Dir",
                NickName = "D",
                Description = "This is an integer between 1 and 11, indicating the direction of the load. The positive gravity direction(see Dir = 10 and 11) is in the negative Global Z direction.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// Filled only in Point mode, after conversion with the AbsoluteDistance unit.
        /// </summary>
        internal static IGH_Param Dist()
        {
            var param = new Param_Number()
            {
                Name = "Dist",
                NickName = "D",
                Description = "This is the actual distance from the I-End of the frame object to the location where the point load is applied. [L]",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// Shared by Point and Temperature modes. The converted value array is sent to it at output
        /// 10 or 6.
        /// </summary>
        internal static IGH_Param Val()
        {
            var param = new Param_Number()
            {
                Name = "Val",
                NickName = "V",
                Description = "This is the load value at the start of the distributed load. [F/L] when MyType is 1 and [M/L] when MyType is 2.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        internal static IGH_Param CSys()
        {
            var param = new Param_String()
            {
                Name = "CSys",
                NickName = "C",
                Description = "The name of the coordinate system for the considered point load. This is Local or the name of a defined coordinate system.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// Used only in Point mode, where the values are written unconverted.
        /// </summary>
        internal static IGH_Param RelDist()
        {
            var param = new Param_Number()
            {
                Name = "RelDist",
                NickName = "R",
                Description = "This is the relative distance from the I-End of the frame object to the location where the point load is applied.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// The integer is cast straight to EvteLin.eItemType in SolveInstance, and these named
        /// values give the choices 0, 1 and 2. The persistent value of 0 means Object when the user
        /// sets nothing.
        /// </summary>
        internal static IGH_Param ItemType()
        {
            var param = new Param_Integer()
            {
                Name = "ItemType",
                NickName = "I",
                Description = "This is one of the following items in the eItemType enumeration. If this item is Objects, the assignment is made to the frame object specified by the Name item. If this item is Group, the assignment is made to all frame objects in the group specified by the Name item. If this item is SelectedObjects, the assignment is made to all selected frame objects and the Name item is ignored.",
                Access = GH_ParamAccess.item,
                Optional = true
            };
            param.AddNamedValue("Object, 0", 0);
            param.AddNamedValue("Group, 1", 1);
            param.AddNamedValue("SelectedObjects, 2", 2);
            param.SetPersistentData(0);
            return param;
        }
        /// <summary>
        /// Dist1 and Dist2 share the nickname "D" with Dir and Dist, so only the full names tell
        /// these outputs apart.
        /// </summary>
        internal static IGH_Param Dist1()
        {
            var param = new Param_Number()
            {
                Name = "Dist1",
                NickName = "D",
                Description = "This is the actual distance from the I-End of the frame object to the start of the distributed load. [L]",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        internal static IGH_Param Dist2()
        {
            var param = new Param_Number()
            {
                Name = "Dist2",
                NickName = "D",
                Description = "This is the actual distance from the I-End of the frame object to the end of the distributed load. [L]",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// Val1 and Val2 are converted per item using the type of each load, as per-length force or
        /// per-length moment.
        /// </summary>
        internal static IGH_Param Val1()
        {
            var param = new Param_Number()
            {
                Name = "Val1",
                NickName = "V",
                Description = "This is the load value at the start of the distributed load. [F/L] when Type is 1 and [M/L] when Type is 2.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        internal static IGH_Param Val2()
        {
            var param = new Param_Number()
            {
                Name = "Val2",
                NickName = "V",
                Description = "This is the load value at the end of the distributed load. [F/L] when Type is 1 and [M/L] when Type is 2.",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// Used only in Temperature mode, at output index 7.
        /// </summary>
        internal static IGH_Param PatternName()
        {
            var param = new Param_String()
            {
                Name = "PatternName",
                NickName = "P",
                Description = "PatternName",
                Access = GH_ParamAccess.list
            };
            return param;
        }
        /// <summary>
        /// Carries the count returned by the model call. The conversion loops in SolveInstance also
        /// use this count.
        /// </summary>
        internal static IGH_Param NumberItems()
        {
            var param = new Param_Integer()
            {
                Name = "NumberItems",
                NickName = "NI",
                Description = "NumberItems",
                Access = GH_ParamAccess.item,
                Optional = true
            };
            return param;
        }
        internal static IGH_Param FrameName()
        {
            var param = new Param_String()
            {
                Name = "FrameName",
                NickName = "FN",
                Description = "FrameName",
                Access = GH_ParamAccess.list,
                Optional = true
            };
            return param;
        }
        internal static IGH_Param RelDist1()
        {
            var param = new Param_Number()
            {
                Name = "RelDist1",
                NickName = "RD1",
                Description = "RelDist1",
                Access = GH_ParamAccess.list,
                Optional = true
            };
            return param;
        }
        internal static IGH_Param RelDist2()
        {
            var param = new Param_Number()
            {
                Name = "RelDist2",
                NickName = "RD2",
                Description = "RelDist2",
                Access = GH_ParamAccess.list,
                Optional = true
            };
            return param;
        }
        /// <summary>
        /// Always at output index 0. It receives the raw status code, the same value that was
        /// passed to Utilities.CheckRet.
        /// </summary>
        internal static IGH_Param Ret()
        {
            var param = new Param_Integer()
            {
                Name = "Ret",
                NickName = "R",
                Description = "Returns zero if the data is successfully retrieved, otherwise it returns a nonzero value.",
                Access = GH_ParamAccess.item
            };
            return param;
        }
        #endregion
    }
}
