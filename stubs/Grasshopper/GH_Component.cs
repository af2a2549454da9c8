// Stand-in for Grasshopper's kernel: document objects, components, their parameter server and data access.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Grasshopper.Kernel.Data;
using Grasshopper.Kernel.Parameters;

namespace Grasshopper.Kernel
{
    public enum GH_ParamAccess { item, list }
    public enum GH_ParameterSide { Input, Output }
    public enum GH_RuntimeMessageLevel { Warning, Error }
    public enum GH_Exposure { hidden, primary, secondary, tertiary, quarternary, quinary, senary }

    public interface IGH_DataAccess
    {
        bool GetData<T>(int index, ref T destination);
        bool GetData<T>(string name, ref T destination);
        bool GetDataList<T>(int index, List<T> list);
        bool GetDataList<T>(string name, List<T> list);
        void SetData(int index, object data);
        void SetData(string name, object data);
        void SetDataList(int index, IEnumerable data);
        void SetDataList(string name, IEnumerable data);
    }

    public interface IGH_VariableParameterComponent
    {
        bool CanInsertParameter(GH_ParameterSide side, int index);
        bool CanRemoveParameter(GH_ParameterSide side, int index);
        IGH_Param CreateParameter(GH_ParameterSide side, int index);
        bool DestroyParameter(GH_ParameterSide side, int index);
        void VariableParameterMaintenance();
    }

    public abstract class GH_DocumentObject
    {
        readonly List<string> undoEvents = new List<string>();

        public string Name { get; set; }
        public string NickName { get; set; }
        public string Description { get; set; }

        public static ToolStripMenuItem Menu_AppendItem(ToolStripDropDown menu, string text, EventHandler click, bool enabled, bool @checked)
        {
            var item = new ToolStripMenuItem(text, null, click) { Enabled = enabled, Checked = @checked };
            menu.Items.Add(item);
            return item;
        }

        /// <summary>No undo stack here: the event's name is kept.</summary>
        public void RecordUndoEvent(string name) => undoEvents.Add(name);
    }

    public abstract class GH_ActiveObject : GH_DocumentObject
    {
        readonly List<KeyValuePair<GH_RuntimeMessageLevel, string>> messages = new List<KeyValuePair<GH_RuntimeMessageLevel, string>>();

        public void AddRuntimeMessage(GH_RuntimeMessageLevel level, string text) => messages.Add(new KeyValuePair<GH_RuntimeMessageLevel, string>(level, text));
        public void ClearRuntimeMessages() => messages.Clear();
        public IList<string> RuntimeMessages(GH_RuntimeMessageLevel level) => messages.Where(m => m.Key == level).Select(m => m.Value).ToList();
    }

    public class GH_ComponentParamServer
    {
        public List<IGH_Param> Input { get; } = new List<IGH_Param>();
        public List<IGH_Param> Output { get; } = new List<IGH_Param>();

        public void RegisterInputParam(IGH_Param param) => Input.Add(param);
        public void RegisterInputParam(IGH_Param param, int index) => Input.Insert(index, param);
        public void RegisterOutputParam(IGH_Param param) => Output.Add(param);
        public void RegisterOutputParam(IGH_Param param, int index) => Output.Insert(index, param);
        public void Clear() { Input.Clear(); Output.Clear(); }

        /// <summary>Grasshopper relays out the component on the canvas here; there is no canvas.</summary>
        public void OnParametersChanged() { }
    }

    public abstract class GH_Component : GH_ActiveObject
    {
        readonly Dictionary<string, int> values = new Dictionary<string, int>();

        /// <summary>Registers the parameters through the managers, as a newly placed component does.</summary>
        protected GH_Component(string name, string nickname, string description, string category, string subCategory)
        {
            // The category and subCategory arguments are ignored in this stub, unlike Grasshopper,
            // which stores them as the component's Category and SubCategory for its place on the
            // toolbar.
            Name = name;
            NickName = nickname;
            Description = description;
            RegisterInputParams(new GH_InputParamManager(this));
            RegisterOutputParams(new GH_OutputParamManager(this));
        }

        public GH_ComponentParamServer Params { get; } = new GH_ComponentParamServer();
        public string Message { get; set; }
        public virtual GH_Exposure Exposure => GH_Exposure.primary;
        public abstract Guid ComponentGuid { get; }
        protected virtual System.Drawing.Bitmap Icon => null;

        protected abstract void RegisterInputParams(GH_InputParamManager pManager);
        protected abstract void RegisterOutputParams(GH_OutputParamManager pManager);
        protected virtual void BeforeSolveInstance() { }
        protected abstract void SolveInstance(IGH_DataAccess DA);
        protected virtual void AfterSolveInstance() { }
        protected virtual void ValuesChanged() { }
        protected virtual void AppendAdditionalComponentMenuItems(ToolStripDropDown menu) { }

        protected int GetValue(string name, int @default) => values.TryGetValue(name, out var value) ? value : @default;

        protected void SetValue(string name, int value)
        {
            values[name] = value;
            ValuesChanged();
        }

        /// <summary>The component's part of its context menu.</summary>
        public bool AppendMenuItems(ToolStripDropDown menu)
        {
            // Only the component's own items are added in this stub; Grasshopper's AppendMenuItems
            // also adds its standard items around them, such as the name field, Preview, Enabled
            // and Bake.
            AppendAdditionalComponentMenuItems(menu);
            return true;
        }

        /// <summary>Drops the data and messages of the last solution; with recompute, solves again.</summary>
        public void ExpireSolution(bool recompute)
        {
            ClearData();
            // With recompute this stub solves only this component, at once and in this call,
            // unlike Grasshopper, which expires the objects downstream and schedules a new
            // solution of the whole document.
            if (recompute) ComputeData();
        }

        public void ClearData()
        {
            ClearRuntimeMessages();
            foreach (var param in Params.Input.Concat(Params.Output)) param.ClearData();
        }

        /// <summary>
        /// One solution: the inputs collect their data, then BeforeSolveInstance, SolveInstance once
        /// per item of the longest item input (skipped with a warning when a required input has no
        /// data; an exception becomes an error message) and AfterSolveInstance.
        /// </summary>
        public void ComputeData()
        {
            ClearData();
            foreach (var param in Params.Input) param.CollectData();
            var passes = Params.Input.Where(p => p.Access == GH_ParamAccess.item).Select(p => p.VolatileData.Count).Concat(new[] { 1 }).Max();
            BeforeSolveInstance();
            var empty = Params.Input.FirstOrDefault(p => !p.Optional && p.VolatileData.Count == 0);
            if (empty != null)
                AddRuntimeMessage(GH_RuntimeMessageLevel.Warning, "Input parameter " + empty.NickName + " failed to collect data");
            else
                for (int i = 0; i < passes; i++)
                    try { SolveInstance(new GH_DataAccess(this, i)); }
                    catch (Exception e) { AddRuntimeMessage(GH_RuntimeMessageLevel.Error, e.Message); }
            AfterSolveInstance();
        }

        static int Add(List<IGH_Param> list, IGH_Param param, string name, string nickname, string description, GH_ParamAccess access, params object[] data)
        {
            param.Name = name;
            param.NickName = nickname;
            param.Description = description;
            param.Access = access;
            param.SetPersistentData(data);
            list.Add(param);
            return list.Count - 1;
        }

        public class GH_InputParamManager
        {
            readonly List<IGH_Param> list;
            internal GH_InputParamManager(GH_Component owner) { list = owner.Params.Input; }

            public IGH_Param this[int index] => list[index];
            public int AddParameter(IGH_Param param) { list.Add(param); return list.Count - 1; }
            public int AddBooleanParameter(string name, string nickname, string description, GH_ParamAccess access, bool @default) => Add(list, new Param_Boolean(), name, nickname, description, access, @default);
            public int AddTextParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_String(), name, nickname, description, access);
            public int AddTextParameter(string name, string nickname, string description, GH_ParamAccess access, string @default) => Add(list, new Param_String(), name, nickname, description, access, @default);
            public int AddNumberParameter(string name, string nickname, string description, GH_ParamAccess access, double @default) => Add(list, new Param_Number(), name, nickname, description, access, @default);
            public int AddCurveParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Curve(), name, nickname, description, access);
        }

        public class GH_OutputParamManager
        {
            readonly List<IGH_Param> list;
            internal GH_OutputParamManager(GH_Component owner) { list = owner.Params.Output; }

            public int AddBooleanParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Boolean(), name, nickname, description, access);
            public int AddIntegerParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Integer(), name, nickname, description, access);
            public int AddNumberParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Number(), name, nickname, description, access);
            public int AddTextParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_String(), name, nickname, description, access);
            public int AddPointParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Point(), name, nickname, description, access);
            public int AddLineParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Line(), name, nickname, description, access);
            public int AddCurveParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Curve(), name, nickname, description, access);
            public int AddMeshParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_Mesh(), name, nickname, description, access);
            public int AddGenericParameter(string name, string nickname, string description, GH_ParamAccess access) => Add(list, new Param_GenericObject(), name, nickname, description, access);
        }
    }
}
