/*
 * Grasshopper component that lists every material in the attached model with its type, weight and
 * mass, and its isotropic mechanical values. For steel, concrete, rebar and tendon types it also
 * outputs the strength values of that type. SolveInstance gets the name list once, then for each
 * name makes a fixed run of PropMaterial calls, converts the values from the model's default units
 * and appends one entry to each of thirteen parallel lists. Index i of every output list therefore
 * describes names[i]. The Run? toggle and SetConversionFactors gate the whole read.
 */
using Grasshopper.Kernel;
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Rhino.Geometry;
using Grasshopper.Kernel.Parameters;
using EvteLin;
using static Kudu.Properties.Resources;
using static Kudu.Utilities;
using Kudu.Properties;

namespace Kudu.Get
{
    public class GetMaterialProperties : GH_Component
    {
        /// <summary>
        /// Each implementation of GH_Component must provide a public constructor without any arguments.
        /// Category represents the Tab in which the component will appear, Subcategory the panel. If you use non-existing tab or panel names, new tabs/panels will automatically be created.
        /// </summary>
        public GetMaterialProperties()
          : base("Get Material Properties", "GtMtrlPrprts", "EvteLin.SapModel.PropMaterial.GetMPIsotropic(). Retrieves the mechanical properties for a material with an isotropic directional symmetry type.", "Kudu", "+Get") { GetRhinoDocUnitSystemName(); }
        /// <summary>
        /// Gets the exposure.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.secondary;

        /// <summary>
        /// The only input is the Run? toggle; it defaults to false, so nothing is read until it is
        /// set true.
        /// </summary>
        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
        }

        /// <summary>
        /// Output 0 is the GetNameList return code and output 1 the names; outputs 2 to 14 each
        /// hold one value per material in name order.
        /// </summary>
        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Returns zero if the data is successfully retrieved, otherwise it returns a nonzero value.", GH_ParamAccess.item);
            pManager.AddTextParameter("Name", "N", "", GH_ParamAccess.item);
            pManager.AddTextParameter("MatType", "MT", "", GH_ParamAccess.item);
            pManager.AddNumberParameter("Weight", "W", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("Mass", "M", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("E", "E", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("U", "U", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("A", "A", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("G", "G", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("Fy", "Fy", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("Fu", "Fu", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("EFy", "EFy", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("EFu", "EFu", "", GH_ParamAccess.list);
            pManager.AddNumberParameter("Fc", "Fc", "", GH_ParamAccess.list);
            pManager.AddBooleanParameter("IL", "IsLightweight", "", GH_ParamAccess.list);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            SetGH_ActiveObject(this);
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
            if (IsAttached())
            {
                SetSapModelTempPresentUnits();
            }
        }

        /// <summary>
        /// Returns with no outputs when Run? is missing or false, or when SetConversionFactors
        /// fails.
        /// </summary>
        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            if (!DA.GetData(0, ref run))
                return;
            if (!run)
                return;
            if (!SetConversionFactors())
                return;

            int nameCount = 0;
            string[] names = new string[0];
            var matTypes = new List<string>();
            var weights = new List<double>();
            var masses = new List<double>();
            var modEs = new List<double>();
            var poisUs = new List<double>();
            var thermExps = new List<double>();
            var shearMods = new List<double>();
            var fys = new List<double>();
            var fus = new List<double>();
            var effFys = new List<double>();
            var effFus = new List<double>();
            var fcs = new List<double>();
            var isLightWeight = new List<bool>();

            // ret keeps only this call's code. The per-material calls below discard their returns,
            // so a failing per-material call does not change Ret.
            var ret = SapModel.PropMaterial.GetNameList(ref nameCount, ref names);
            for (int i = 0; i < nameCount; i++)
            {
                // All locals are declared inside the loop so each material starts from zeros,
                // false and NoDesign. Values from one material's type-specific call therefore
                // cannot carry into the next material's entries. Many of these locals only satisfy
                // ref parameters and are never output.
                double weight = 0;
                double mass = 0;
                int color = 0;
                string notes = null;
                string guid = null;
                double modE = 0;
                double poisU = 0;
                double thermExp = 0;
                double shearMod = 0;
                eMatType materialType = eMatType.NoDesign;
                double fy = 0;
                double fu = 0;
                double effFy = 0;
                double effFu = 0;
                int ssType = 0;
                int ssHysType = 0;
                double strainAtHardening = 0;
                double strainAtMaxStress = 0;
                double strainAtRupture = 0;
                double finalSlope = 0;
                double fc = 0;
                bool isLW = false;
                double fcsFactor = 0;
                double strainAtFc = 0;
                double strainUltimate = 0;
                double frictionAngle = 0;
                double dilatationalAngle = 0;
                bool useCaltransSSDefaults = false;

                // Fills materialType, which selects the type-specific call below; if it stays
                // NoDesign, none of those calls runs.
                SapModel.PropMaterial.GetMaterial(names[i], ref materialType, ref color, ref notes, ref guid);

                SapModel.PropMaterial.GetWeightAndMass(names[i], ref weight, ref mass, 0);

                SapModel.PropMaterial.GetMPIsotropic(names[i], ref modE, ref poisU, ref thermExp, ref shearMod, 0);

                // At most one of these four blocks runs, since materialType holds one value. Steel
                // and rebar fill fy, fu, effFy and effFu, tendon fills only fy and fu, and
                // concrete fills fc and isLW. Any field the chosen call does not fill stays 0 or
                // false: a concrete material outputs Fy 0, and a steel material outputs Fc 0.
                if (materialType == eMatType.Steel)
                {
                    SapModel.PropMaterial.GetOSteel_1(names[i], ref fy, ref fu, ref effFy, ref effFu, ref ssType, ref ssHysType
                        , ref strainAtHardening, ref strainAtMaxStress, ref strainAtRupture, ref finalSlope, 0);
                }
                if (materialType == eMatType.Concrete)
                {
                    SapModel.PropMaterial.GetOConcrete_1(names[i], ref fc, ref isLW, ref fcsFactor, ref ssType, ref ssHysType
                        , ref strainAtFc, ref strainUltimate, ref finalSlope, ref frictionAngle, ref dilatationalAngle, 0);
                }

                if (materialType == eMatType.Rebar)
                {
                    SapModel.PropMaterial.GetORebar_1(names[i], ref fy, ref fu, ref effFy, ref effFu, ref ssType, ref ssHysType
                        , ref strainAtHardening, ref strainUltimate, ref finalSlope, ref useCaltransSSDefaults, 0);
                }

                if (materialType == eMatType.Tendon)
                {
                    SapModel.PropMaterial.GetOTendon_1(names[i], ref fy, ref fu, ref ssType, ref ssHysType, ref finalSlope, 0);
                }

                // Each value is converted from the model's default units according to its unit
                // kind. The shear modulus and all strengths use StressInput, while E uses Modulus.
                // poisU is the only number that is output without conversion.
                ConvertFromDefaultUnits(ref weight, Unit.Weight_Volume);
                ConvertFromDefaultUnits(ref mass, Unit.Mass_Volume);
                ConvertFromDefaultUnits(ref modE, Unit.Modulus);
                ConvertFromDefaultUnits(ref thermExp, Unit.ThermalCoefficient);
                ConvertFromDefaultUnits(ref shearMod, Unit.StressInput);
                ConvertFromDefaultUnits(ref fy, Unit.StressInput);
                ConvertFromDefaultUnits(ref fu, Unit.StressInput);
                ConvertFromDefaultUnits(ref effFy, Unit.StressInput);
                ConvertFromDefaultUnits(ref effFu, Unit.StressInput);
                ConvertFromDefaultUnits(ref fc, Unit.StressInput);

                // Each list gains exactly one entry per material, which keeps every list aligned
                // with names.
                matTypes.Add(materialType.ToString());
                weights.Add(weight);
                masses.Add(mass);
                modEs.Add(modE);
                poisUs.Add(poisU);
                thermExps.Add(thermExp);
                shearMods.Add(shearMod);
                fys.Add(fy);
                fus.Add(fu);
                effFys.Add(effFy);
                effFus.Add(effFu);
                fcs.Add(fc);
                isLightWeight.Add(isLW);
            }

            // With nameCount 0 the loop never runs and outputs 2 to 14 are empty lists.
            CheckRet(ret);
            DA.SetData(0, ret);
            DA.SetDataList(1, names);
            DA.SetDataList(2, matTypes);
            DA.SetDataList(3, weights);
            DA.SetDataList(4, masses);
            DA.SetDataList(5, modEs);
            DA.SetDataList(6, poisUs);
            DA.SetDataList(7, thermExps);
            DA.SetDataList(8, shearMods);
            DA.SetDataList(9, fys);
            DA.SetDataList(10, fus);
            DA.SetDataList(11, effFys);
            DA.SetDataList(12, effFus);
            DA.SetDataList(13, fcs);
            DA.SetDataList(14, isLightWeight);
        }

        /// <summary>
        /// Provides an Icon for the component.
        /// </summary>
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                // Uses the same DrawJointObjects bitmap as GetJoints.
                var icon = Resources.DrawJointObjects;
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Gets the unique ID for this component.
        /// </summary>
        public override Guid ComponentGuid => new Guid("1dfb7302-5b63-4594-b48d-3aec9b4c5640");



    }
}
