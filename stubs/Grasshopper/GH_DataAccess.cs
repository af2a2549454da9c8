// Stand-in for Grasshopper's data access during a solve and its casting of input values.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Grasshopper.Kernel.Types;
using Rhino.Geometry;

namespace Grasshopper.Kernel.Data
{
    /// <summary>Reads the inputs' volatile data and writes the outputs' for one SolveInstance call: one pass, of the given iteration.</summary>
    internal class GH_DataAccess : IGH_DataAccess
    {
        readonly GH_Component component;
        readonly int iteration;
        readonly int[] starts;

        /// <summary>Each output keeps what the earlier passes set; this pass's data goes after it.</summary>
        public GH_DataAccess(GH_Component component, int iteration)
        {
            this.component = component;
            this.iteration = iteration;
            starts = component.Params.Output.Select(p => p.VolatileData.Count).ToArray();
        }

        static int IndexOf(List<IGH_Param> list, string name) => list.FindIndex(p => p.Name == name);

        /// <summary>An item input gives the pass's value; a shorter input repeats its last.</summary>
        public bool GetData<T>(int index, ref T destination)
        {
            var data = component.Params.Input[index].VolatileData;
            if (data.Count == 0 || !GH_Cast.To(component, data[Math.Min(iteration, data.Count - 1)], out T value)) return false;
            destination = value;
            return true;
        }

        public bool GetData<T>(string name, ref T destination) => GetData(IndexOf(component.Params.Input, name), ref destination);

        public bool GetDataList<T>(int index, List<T> list)
        {
            var data = component.Params.Input[index].VolatileData;
            if (data.Count == 0) return false;
            foreach (var item in data)
            {
                if (!GH_Cast.To(component, item, out T value)) return false;
                list.Add(value);
            }
            return true;
        }

        public bool GetDataList<T>(string name, List<T> list) => GetDataList(IndexOf(component.Params.Input, name), list);

        public void SetData(int index, object data) => SetDataList(index, new[] { data });

        public void SetData(string name, object data) => SetData(IndexOf(component.Params.Output, name), data);

        public void SetDataList(int index, IEnumerable data)
        {
            var output = component.Params.Output[index].VolatileData;
            output.RemoveRange(starts[index], output.Count - starts[index]);
            output.AddRange(data.Cast<object>());
        }

        public void SetDataList(string name, IEnumerable data) => SetDataList(IndexOf(component.Params.Output, name), data);
    }
}

namespace Grasshopper.Kernel.Types
{
    /// <summary>Converts an input value to the type a component asks for, as the Grasshopper data types do.</summary>
    internal static class GH_Cast
    {
        public static bool To<T>(GH_ActiveObject owner, object value, out T result)
        {
            result = default(T);
            if (value == null) return false;
            if (value is T same)
            {
                result = same;
                return true;
            }
            try
            {
                if (typeof(T) == typeof(string))
                    value = Convert.ToString(value, CultureInfo.InvariantCulture);
                else if (typeof(T) == typeof(Curve) && value is Line line)
                    value = new LineCurve(line);
                else if (typeof(T) == typeof(Curve) && value is Polyline polyline)
                    value = polyline.ToPolylineCurve();
                else
                    value = Convert.ChangeType(value, typeof(T), CultureInfo.InvariantCulture);
                result = (T)value;
                return true;
            }
            catch (Exception e) when (e is InvalidCastException || e is FormatException || e is OverflowException)
            {
                owner.AddRuntimeMessage(GH_RuntimeMessageLevel.Error, "Data conversion failed from " + value.GetType().Name + " to " + typeof(T).Name);
                return false;
            }
        }
    }
}
