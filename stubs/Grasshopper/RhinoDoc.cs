// Stand-in for Rhino's document: the active document and its model unit system.
namespace Rhino
{
    public class RhinoDoc
    {
        /// <summary>The document Grasshopper runs in. A host may replace it.</summary>
        public static RhinoDoc ActiveDoc { get; set; } = new RhinoDoc();

        public UnitSystem ModelUnitSystem { get; set; } = UnitSystem.Millimeters;
    }
}
