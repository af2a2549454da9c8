/*
 * Grasshopper component that, when its Run? input is true, asks the connected analysis model
 * (through Utilities.SapModel) for one database table as a flat display array and passes the
 * returned pieces to its outputs. BeforeSolveInstance registers the component as the active object
 * and resets the counter i, so the load case/combo selection in SolveInstance runs while i is 0.
 * SolveInstance reads inputs by index, marks the given names as selected for display, calls
 * GetTableForDisplayArray with ref arrays that the call fills, hands the return code to
 * Utilities.CheckRet, and writes results to outputs in registration order.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using EvteLin;
using Grasshopper.Kernel;
using Grasshopper.Kernel.Types;

namespace Kudu.Display
{
    public class InteractiveDatabase : GH_Component
    {
        /// <summary>
        /// Passes name, nickname, description, category "Kudu" and subcategory "+Display" to the
        /// base; the result of the unit system name call is not kept here.
        /// </summary>
        public InteractiveDatabase()
          : base("Show Tables", "ShwTbls",
              "EvteLin.SapModel.DatabaseTables.GetTableForDisplayArray().",
              "Kudu", "+Display")
        {
            Utilities.GetRhinoDocUnitSystemName();
        }

        /// <summary>
        /// Places the component in the fourth exposure section of its panel.
        /// </summary>
        public override GH_Exposure Exposure { get => GH_Exposure.quarternary; }

        #region Component I/O
        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            pManager.AddTextParameter("TableKey", "TK", "Input Item: The table key of the table for which data is requested.", GH_ParamAccess.item);
            // Because of the string.Empty default, an unconnected FieldKeyList arrives as a
            // one-item list holding an empty string, and GroupName below likewise arrives as an
            // empty string.
            pManager.AddTextParameter("FieldKeyList", "FKL", "Input Item: A list listing the field keys associated with the specified table for which data is requested.", GH_ParamAccess.list, string.Empty);
            pManager.AddTextParameter("GroupName", "GN", "Input Item: The name of a group for which data will be returned.", GH_ParamAccess.item, string.Empty);
            pManager.AddTextParameter("LoadCaseComboName", "LCCN", "The name of an existing load case or combo.", GH_ParamAccess.list);
            // Indexes follow registration order, so inputs 2 to 4 (field keys, group, load cases)
            // may be left unconnected; Run? defaults to false and TableKey has no default.
            pManager[2].Optional = true;
            pManager[3].Optional = true;
            pManager[4].Optional = true;
        }
        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            // Output indexes 0 to 4 are the ones SolveInstance writes with SetData and
            // SetDataList.
            pManager.AddIntegerParameter("Ret", "R", "Returns 0 if the function executes correctly, otherwise returns nonzero.", GH_ParamAccess.item);
            pManager.AddIntegerParameter("TableVersion", "TV", "Returned Item: The version number of the specified table.", GH_ParamAccess.item);
            pManager.AddTextParameter("FieldKeysIncluded", "FKI", "Returned Item: A list listing the field keys associated with the specified table for which data is reported in the order it is reported in the TableData list. These are essentially the column headers of the data returned in TableData.", GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberRecords", "NR", "Returned Item: The number of records of data returned for each field. This is essentially the number of rows of data.", GH_ParamAccess.item);
            pManager.AddTextParameter("TableData", "TD", "Returned Item: A list of the table data, excluding headers, returned row by row.", GH_ParamAccess.item);
        }
        #endregion

        /// <summary>
        /// Gate for the load case/combo selection step; BeforeSolveInstance sets it to 0 before
        /// each solution.
        /// </summary>
        private int i;

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            Utilities.SetGH_ActiveObject(this);
            i = 0;
        }
        protected override void AfterSolveInstance() { base.AfterSolveInstance(); }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool runSolver = false;
            // Nothing is written to outputs unless Run? is read and true and the conversion
            // factors can be set.
            if (!DA.GetData(0, ref runSolver)) { return; }
            if (!runSolver) { return; }
            if (!Utilities.SetConversionFactors()) { return; }

            // ---------- //
            // Get Inputs //
            // ---------- //
            
            string tableKey = null;
            List<string> fieldKeyList = new List<string>();
            string groupName = null;
            List<string> loadCaseCombo = new List<string>();

            DA.GetData(1, ref tableKey);
            DA.GetDataList(2, fieldKeyList);
            DA.GetData(3, ref groupName);
            DA.GetDataList(4, loadCaseCombo);

            //// project info ////

            string[] saLoadCaseCombo = loadCaseCombo.ToArray();

            //// design info ////

            if (i == 0)
            {
                // The same name array is offered both as load cases and as load combinations, so
                // each name can be selected as whichever kind it is; the return values of these
                // two calls are not checked.
                Utilities.SapModel.DatabaseTables.SetLoadCasesSelectedForDisplay(ref saLoadCaseCombo);
                Utilities.SapModel.DatabaseTables.SetLoadCombinationsSelectedForDisplay(ref saLoadCaseCombo);
            }



            //// analysis results ////

            string[] aFieldKeyList = fieldKeyList.ToArray();
            int TableVersion = 0;
            // These start empty or zero and are filled through ref by GetTableForDisplayArray;
            // whatever the call leaves in them is what reaches the outputs.
            string[] FieldKeysIncluded = new string[0];
            int NumberRecords = 0;
            string[] TableData = new string[0];

            // ------------- //
            // Call Function //
            // ------------- //

            int ret = Utilities.SapModel.DatabaseTables.GetTableForDisplayArray(tableKey, ref aFieldKeyList, groupName,
                ref TableVersion, ref FieldKeysIncluded, ref NumberRecords, ref TableData);
            // CheckRet receives the code, and ret is also sent to output 0 so the value is visible
            // in the definition.
            Utilities.CheckRet(ret);

            // ----------- //
            // Set Outputs //
            // ----------- //

            DA.SetData(0, ret);
            DA.SetData(1, TableVersion);
            DA.SetDataList(2, FieldKeysIncluded.ToList());
            DA.SetData(3, NumberRecords);
            DA.SetDataList(4, TableData.ToList());
        }

        protected override Bitmap Icon
        {
            get
            {
                Bitmap icon = Properties.Resources.DisplayShowTables;
                // Clears the bitmap's default transparent color before Grasshopper draws it.
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Fixed identity by which saved Grasshopper definitions find this component; changing it
        /// breaks those links.
        /// </summary>
        public override Guid ComponentGuid => new Guid("6bb19337-b8a4-4b2b-8545-2c0bd39f055d");

    }
}
