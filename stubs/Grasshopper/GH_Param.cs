// Stand-in for Grasshopper's parameters: the IGH_Param contract, its base and the Param_* types.
using System.Collections.Generic;

namespace Grasshopper.Kernel
{
    public interface IGH_Param
    {
        string Name { get; set; }
        string NickName { get; set; }
        string Description { get; set; }
        GH_ParamAccess Access { get; set; }
        bool Optional { get; set; }

        /// <summary>The values of the current solution: collected on an input, set by the component on an output.</summary>
        List<object> VolatileData { get; }

        /// <summary>The values an input holds when nothing is wired into it.</summary>
        void SetPersistentData(params object[] values);
        void CollectData();
        void ClearData();
        void ClearRuntimeMessages();

        /// <summary>Adds a value to an output outside SolveInstance; the data here is one flat list, so path and index are not used.</summary>
        void AddVolatileData(Data.GH_Path path, int index, object data);
    }

    public abstract class GH_Param : GH_ActiveObject, IGH_Param
    {
        object[] persistentData = new object[0];

        public GH_ParamAccess Access { get; set; }
        public bool Optional { get; set; }
        public List<object> VolatileData { get; } = new List<object>();

        public void SetPersistentData(params object[] values) => persistentData = values;

        /// <summary>No wires here, so an input's data is its persistent data.</summary>
        public void CollectData()
        {
            VolatileData.Clear();
            VolatileData.AddRange(persistentData);
        }

        public void ClearData()
        {
            VolatileData.Clear();
            ClearRuntimeMessages();
        }

        public void AddVolatileData(Data.GH_Path path, int index, object data) => VolatileData.Add(data);
    }
}

namespace Grasshopper.Kernel.Data
{
    /// <summary>A branch of a data tree; an output here holds one flat list, so it names no branch.</summary>
    public class GH_Path
    {
        public GH_Path(params int[] indices) { }
    }
}

namespace Grasshopper.Kernel.Parameters
{
    public class Param_Boolean : GH_Param { }
    public class Param_String : GH_Param { }
    public class Param_Number : GH_Param { }
    public class Param_Point : GH_Param { }
    public class Param_Line : GH_Param { }
    public class Param_Curve : GH_Param { }
    public class Param_Mesh : GH_Param { }
    public class Param_GenericObject : GH_Param { }

    public class Param_Integer : GH_Param
    {
        readonly List<KeyValuePair<string, int>> namedValues = new List<KeyValuePair<string, int>>();

        /// <summary>An entry of the value picker the canvas offers on this input.</summary>
        public void AddNamedValue(string name, int value) => namedValues.Add(new KeyValuePair<string, int>(name, value));
    }
}
