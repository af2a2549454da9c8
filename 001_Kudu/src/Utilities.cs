using EvteLin;
using Grasshopper.Kernel;
using Rhino;
using System;
using System.Collections.Generic;
using System.Linq;

namespace Kudu
{
    /// <summary>
    /// What the components share: the attached program and its model, the component being solved,
    /// and the factors between the model's database units and the Rhino document's units for the
    /// current pass: each factor is one document unit expressed in database units.
    /// </summary>
    public static class Utilities
    {
        /// <summary>
        /// The kinds of quantity the components convert.
        /// </summary>
        public enum Unit
        {
            AbsoluteDistance, TranslationalDispl, RotationalDispl, VelocityTrans, AccelerationTrans,
            Force, Moment, Force_Length, Moment_Length, TemperatureChange, TemperatureGradient,
            StressInput, Modulus, Weight_Volume, Mass_Volume, ThermalCoefficient
        }

        /// <summary>
        /// The ProgIDs that the library's Helper names, tried in this order.
        /// </summary>
        static readonly string[] ProgIDs = { "CSI.ETABS.API.ETABSObject", "CSI.SAFE.API.ETABSObject", "CSI.SAP2000.API.SapObject", "CSI.CSiBridge.API.SapObject" };

        public static cSapModel SapModel;
        public static string SAPObjectName;
        static GH_Component activeObject;
        static eUnits? presentUnits;
        static readonly Dictionary<Unit, double> factors = new Dictionary<Unit, double>();

        public static IEnumerable<T> GetEnumValues<T>() => Enum.GetValues(typeof(T)).Cast<T>();

        /// <summary>
        /// Each component's solution starts here: no present units are kept yet.
        /// </summary>
        public static void SetGH_ActiveObject(GH_Component component)
        {
            activeObject = component;
            presentUnits = null;
        }

        /// <summary>
        /// Attaches to the first running program found, on each call; false, with a message on the
        /// active component, when none runs.
        /// </summary>
        public static bool IsAttached()
        {
            cHelper helper = new Helper();
            foreach (var progID in ProgIDs)
            {
                var program = helper.GetObject(progID);
                if (program == null)
                    continue;
                SAPObjectName = progID;
                SapModel = program.SapModel;
                return true;
            }
            SapModel = null;
            activeObject?.AddRuntimeMessage(GH_RuntimeMessageLevel.Error, "No running analysis program was found.");
            return false;
        }

        /// <summary>
        /// "Imperial" for a document in feet or inches, else "SI".
        /// </summary>
        public static string UnitSystem => IsImperial(RhinoDoc.ActiveDoc.ModelUnitSystem) ? "Imperial" : "SI";

        public static string GetRhinoDocUnitSystemName() => RhinoDoc.ActiveDoc.ModelUnitSystem.ToString();

        static bool IsImperial(Rhino.UnitSystem system) => system == Rhino.UnitSystem.Feet || system == Rhino.UnitSystem.Inches;

        /// <summary>
        /// Keeps the model's present units on the pass's first call, sets them to its database units
        /// for the pass, and computes each kind's factor.
        /// </summary>
        public static bool SetConversionFactors()
        {
            if (!IsAttached())
                return false;
            if (presentUnits == null)
                presentUnits = SapModel.GetPresentUnits();
            var databaseUnits = SapModel.GetDatabaseUnits();
            SapModel.SetPresentUnits(databaseUnits);
            // A unit set is named force_length_temperature, for example kN_m_C.
            var parts = databaseUnits.ToString().Split('_');
            var docSystem = RhinoDoc.ActiveDoc.ModelUnitSystem;
            var imperial = IsImperial(docSystem);
            double length = RhinoMath.UnitScale(docSystem, LengthUnits[parts[1]]);
            double force = (imperial ? ForceInNewtons["kip"] : ForceInNewtons["kN"]) / ForceInNewtons[parts[0]];
            double temperature = parts[2] == (imperial ? "F" : "C") ? 1 : (imperial ? 1 / 1.8 : 1.8);
            factors[Unit.AbsoluteDistance] = length;
            factors[Unit.TranslationalDispl] = length;
            factors[Unit.RotationalDispl] = 1;
            factors[Unit.VelocityTrans] = length;
            factors[Unit.AccelerationTrans] = length;
            factors[Unit.Force] = force;
            factors[Unit.Moment] = force * length;
            factors[Unit.Force_Length] = force / length;
            factors[Unit.Moment_Length] = force;
            factors[Unit.TemperatureChange] = temperature;
            factors[Unit.TemperatureGradient] = temperature / length;
            factors[Unit.StressInput] = force / (length * length);
            factors[Unit.Modulus] = force / (length * length);
            factors[Unit.Weight_Volume] = force / (length * length * length);
            factors[Unit.Mass_Volume] = force / (length * length * length * length);
            factors[Unit.ThermalCoefficient] = 1 / temperature;
            return true;
        }

        static readonly Dictionary<string, Rhino.UnitSystem> LengthUnits = new Dictionary<string, Rhino.UnitSystem>
        {
            ["in"] = Rhino.UnitSystem.Inches, ["ft"] = Rhino.UnitSystem.Feet, ["mm"] = Rhino.UnitSystem.Millimeters,
            ["cm"] = Rhino.UnitSystem.Centimeters, ["m"] = Rhino.UnitSystem.Meters,
        };

        static readonly Dictionary<string, double> ForceInNewtons = new Dictionary<string, double>
        {
            ["lb"] = 4.4482216152605, ["kip"] = 4448.2216152605, ["N"] = 1, ["kN"] = 1000,
        };

        /// <summary>
        /// Puts back the present units kept by SetConversionFactors, if any, once.
        /// </summary>
        public static void SetSapModelTempPresentUnits()
        {
            if (presentUnits is eUnits units)
                SapModel.SetPresentUnits(units);
            presentUnits = null;
        }

        public static double GetConversionFactor(Unit unit) => factors[unit];

        public static void ConvertFromDefaultUnits(ref double value, Unit unit) => value /= factors[unit];

        public static void ConvertFromDefaultUnits(ref double[] values, Unit unit)
        {
            for (int i = 0; i < values.Length; i++)
                values[i] /= factors[unit];
        }

        public static void ConvertToDefaultUnits(ref double value, Unit unit) => value *= factors[unit];

        /// <summary>
        /// True for a zero return from the program; a nonzero one puts a warning on the active component.
        /// </summary>
        public static bool CheckRet(int ret)
        {
            if (ret != 0)
                activeObject?.AddRuntimeMessage(GH_RuntimeMessageLevel.Warning, "The analysis program returned " + ret + ".");
            return ret == 0;
        }
    }
}
