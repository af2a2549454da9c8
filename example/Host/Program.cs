using Grasshopper.Kernel;
using Grasshopper.Kernel.Parameters;
using Rhino;
using Rhino.Geometry;
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;

namespace Host
{
    /// <summary>
    /// The host's part: runs one Kudu component as Grasshopper would, against the analysis program's
    /// stand-in started in this process.
    /// Usage: Host.exe model.json Component [--progid P] [--units Meters] [--mode Text] [Input=value[,value...]]...
    /// A curve input's value is a polyline, its points "x y z" separated by ';'. A curve output prints
    /// its vertices so, a mesh output its vertices and then "faces" and its faces' vertex indices.
    /// </summary>
    public static class Program
    {
        public static int Main(string[] args)
        {
            string Option(string name) => args.SkipWhile(a => a != name).Skip(1).FirstOrDefault();
            var running = Option("--progid") is string progID ? new AnalysisProgram.Program(args[0], progID) : new AnalysisProgram.Program(args[0]);
            running.SetAsActiveObject();
            if (Option("--units") is string units)
                RhinoDoc.ActiveDoc.ModelUnitSystem = (UnitSystem)Enum.Parse(typeof(UnitSystem), units);

            var component = Create(args[1]);
            if (Option("--mode") is string mode)
                PickMode(component, mode);
            foreach (var input in args.Skip(2).Where(a => a.Contains('=') && !a.StartsWith("--")))
            {
                var parts = input.Split(new[] { '=' }, 2);
                var values = parts[1].Split(',');
                if (component.Params.Input.Single(p => p.Name == parts[0] || p.NickName == parts[0]) is Param_Curve)
                    SetInput(component, parts[0], values.Select(v => new PolylineCurve(v.Split(';').Select(Point))).ToArray());
                else
                    SetInput(component, parts[0], values);
            }
            component.ComputeData();

            foreach (var output in component.Params.Output)
                Console.WriteLine(output.Name + ": " + string.Join(" | ", output.VolatileData.Select(Text)));
            foreach (GH_RuntimeMessageLevel level in Enum.GetValues(typeof(GH_RuntimeMessageLevel)))
                foreach (var message in component.RuntimeMessages(level))
                    Console.WriteLine(level + ": " + message);
            running.UnsetAsActiveObject();
            return 0;
        }

        /// <summary>
        /// Creates the Kudu component of that class name, as the canvas does when it is placed.
        /// </summary>
        public static GH_Component Create(string name) =>
            (GH_Component)Activator.CreateInstance(typeof(Kudu.Utilities).Assembly.GetTypes().Single(t => t.Name == name));

        /// <summary>
        /// Clicks the context-menu item with this text.
        /// </summary>
        public static void PickMode(GH_Component component, string text)
        {
            var menu = new ToolStripDropDown();
            component.AppendMenuItems(menu);
            menu.Items.OfType<ToolStripMenuItem>().Single(i => i.Text == text).PerformClick();
        }

        /// <summary>
        /// Gives the input with this name or nickname its data, an item or a list.
        /// </summary>
        public static void SetInput(GH_Component component, string name, params object[] values) =>
            component.Params.Input.Single(p => p.Name == name || p.NickName == name).SetPersistentData(values);

        /// <summary>A point written "x y z".</summary>
        static Point3d Point(string text)
        {
            var xyz = text.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries).Select(c => double.Parse(c, CultureInfo.InvariantCulture)).ToArray();
            return new Point3d(xyz[0], xyz[1], xyz[2]);
        }

        static string Text(IEnumerable<Point3d> points) => string.Join(";", points.Select(p => p.X + " " + p.Y + " " + p.Z));

        /// <summary>An output value as printed: a curve by its vertices, a mesh by its vertices and faces.</summary>
        static string Text(object value)
        {
            if (value is Curve curve && curve.TryGetPolyline(out Polyline polyline))
                return Text(polyline);
            if (value is Mesh mesh)
                return Text(mesh.Vertices.ToPoint3dArray()) + " faces " + string.Join(";", mesh.Faces.Select(f => f.IsQuad ? f.A + " " + f.B + " " + f.C + " " + f.D : f.A + " " + f.B + " " + f.C));
            return Convert.ToString(value);
        }
    }
}
