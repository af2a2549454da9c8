/*
 * Queues uniform load set assignments for area objects during a Grasshopper solution and writes
 * them to the connected model in one table edit. BeforeSolveInstance clears the buffer. Each
 * SolveInstance with Run true appends one two-field record, unique name then load set.
 * AfterSolveInstance reads the current table, appends the buffered records, writes the table back
 * and applies the edits. The Ret output is filled only after the solution, from the combined
 * return codes of those calls.
 */
using EvteLin;
using Grasshopper.Kernel;
using Grasshopper.Kernel.Data;
using Rhino.Geometry;
using System;
using System.Collections.Generic;
using System.Linq;
using Utility = Kudu.Utilities;

namespace Kudu.Display
{
    public class AssignShellUniformLoadSets : GH_Component
    {
        public AssignShellUniformLoadSets() : base("Assign Shell Uniform Load Sets", "AssgnShllUnfrmLdSts",
            "EvteLin.SapModel.DatabaseTables().",
            "Kudu", "/Assign")
        {
            Utility.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure => GH_Exposure.secondary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            pManager.AddTextParameter("UniqueName", "UN", "UniqueName", GH_ParamAccess.item);
            pManager.AddTextParameter("LoadSet", "LS", "LoadSet", GH_ParamAccess.item);
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Returns 0 if the function executes correctly, otherwise returns nonzero.", GH_ParamAccess.item);
        }

        /// <summary>
        /// Flat list of field values for the queued records, two per record in the order
        /// UniqueName, LoadSet; it is reset before each solution.
        /// </summary>
        List<string> tableDataAppendix;
        /// <summary>
        /// Count of queued records, kept in step with tableDataAppendix so that it equals the
        /// number of buffered fields divided by two.
        /// </summary>
        int numberRecordsToAppend;

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Kudu.Utilities.SetGH_ActiveObject(this);

            tableDataAppendix = new List<string>();
            numberRecordsToAppend = 0;
        }

        /// <summary>
        /// Appends the queued assignments to the existing table rows and applies the edits once;
        /// Ret is 0 when every call returned 0.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();

            // Without an attached model nothing is written and Ret gets no value.
            if (!Kudu.Utilities.IsAttached())
            {
                return;
            }

            // Return codes are OR-ed together, so ret stays 0 only when every call returns 0; for
            // example 0 | 0 | 1 gives 1.
            int ret = 0;
            if (tableDataAppendix != null && tableDataAppendix.Count() != 0)
            {
                // set new area uniform load set assignments
                string TableKey = "Area Load Assignments - Uniform Load Sets";
                string GroupName = null;
                int TableVersion = 0;
                string[] FieldsKeysIncluded = new string[0];
                int NumberRecords = 0;
                string[] TableData = new string[0];

                // TableData comes back as a flat array of NumberRecords rows times the included
                // fields; the queued rows are appended to it so the existing assignments are kept.
                ret |= Kudu.Utilities.SapModel.DatabaseTables.GetTableForEditingArray(TableKey, GroupName,
                    ref TableVersion, ref FieldsKeysIncluded, ref NumberRecords, ref TableData);

                TableData = TableData.Concat(tableDataAppendix.ToArray()).ToArray();

                // Ten existing records plus three queued ones give NumberRecords 13.
                NumberRecords += numberRecordsToAppend;

                ret |= Kudu.Utilities.SapModel.DatabaseTables.SetTableForEditingArray(TableKey, ref TableVersion,
                    ref FieldsKeysIncluded, NumberRecords, ref TableData);
            }

            // The edits are applied only when something was queued, so a solution with Run false
            // leaves the model untouched.
            if (tableDataAppendix != null && tableDataAppendix.Count() != 0)
            {
                // refresh sap
                bool fillImportLog = true;
                int numberFatalErrors = 0;
                int numberErrors = 0;
                int numberWarnings = 0;
                int numberInformationMessages = 0;
                string importLog = null;

                ret |= Kudu.Utilities.SapModel.DatabaseTables.ApplyEditedTables(
                        fillImportLog,
                        ref numberFatalErrors, ref numberErrors, ref numberWarnings, ref numberInformationMessages,
                        ref importLog);
                Kudu.Utilities.CheckRet(ret);
                // SolveInstance never sets Ret, so it is added here as volatile data on path {0}
                // once the solution is done.
                Params.Output[0].AddVolatileData(new GH_Path(0), 0, ret);
            }
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = new bool();

            if (!DA.GetData(0, ref run))
                return;

            // A false Run ends the iteration before anything is queued.
            if (!run)
                return;

            if (!Kudu.Utilities.IsAttached())
            {
                return;
            }

            string uniqueName = null;
            string loadSet = null;

            DA.GetData(1, ref uniqueName);
            DA.GetData(2, ref loadSet);

            string[] tableDataAppendix = new string[0];
             
            tableDataAppendix = new string[]
                {
                // UniqueName          LoadSet            
                    uniqueName,         loadSet
                    };

            // Appends to the component-level buffer, not to the local array of the same name.
            this.tableDataAppendix.AddRange(tableDataAppendix);
            this.numberRecordsToAppend ++;
        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                System.Drawing.Bitmap image = Properties.Resources.AssignShellLoads;
                image.MakeTransparent();
                return image;
            }
        }

        public override Guid ComponentGuid
        {
            get { return new Guid("65a4421d-b019-4507-a40b-a60ca1e7259a"); }
        }
    }
}
