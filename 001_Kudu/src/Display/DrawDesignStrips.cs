/*
 * Draws design strips in the connected model from curves, one strip record per curve segment, and
 * writes them through two database tables. BeforeSolveInstance takes a snapshot of the existing
 * strip names and clears both buffers. Each SolveInstance with Run true deletes a strip of the
 * same name, adds the strip's points, and queues one connectivity record and one design overwrite
 * record per segment. AfterSolveInstance appends each buffer to its table, writes both tables back
 * and applies the edits once. The connectivity record layout differs between the ETABS and SAFE
 * hosts, which are told apart by SAPObjectName.
 */
using EvteLin;
using Grasshopper.Kernel;
using Rhino.Geometry;
using System;
using System.Collections.Generic;
using System.Linq;
using Utility = Kudu.Utilities;

namespace Kudu.Display
{
    public class DrawDesignStrips : GH_Component
    {
        public DrawDesignStrips() 
            : base("Draw Design Strips", "DrwDsgnStrps", "EvteLin.SapModel.DatabaseTables().", 
            "Kudu", "&Draw")
        {
            Utility.GetRhinoDocUnitSystemName();
        }

        public override GH_Exposure Exposure => GH_Exposure.tertiary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            pManager.AddCurveParameter("Curve", "C", "Curve", GH_ParamAccess.item);
            pManager.AddTextParameter("Name", "N", "Name", GH_ParamAccess.item);
            // All four widths share one default, chosen by the unit system when the inputs are
            // registered: 72 for Imperial, 2 for SI and 0 for any other value.
            double startWidthLeft = 0;

            if (Kudu.Utilities.UnitSystem == "Imperial")
                startWidthLeft = 72;
            else if (Kudu.Utilities.UnitSystem == "SI")
                startWidthLeft = 2;

            pManager.AddNumberParameter("StartWidthLeft", "SWL", "StartWidthLeft", GH_ParamAccess.item, startWidthLeft);
            pManager.AddNumberParameter("StartWidthRight", "SWR", "StartWidthRight", GH_ParamAccess.item, startWidthLeft);
            pManager.AddNumberParameter("EndWidthLeft", "EWL", "EndWidthLeft", GH_ParamAccess.item, startWidthLeft);
            pManager.AddNumberParameter("EndWidthRight", "EWR", "EndWidthRight", GH_ParamAccess.item, startWidthLeft);
            // Written into the table as the text True or False.
            pManager.AddBooleanParameter("AutoWiden", "AW", "AutoWiden", GH_ParamAccess.item, false);
            // Default layer A; it is also written into each design overwrite record.
            pManager.AddTextParameter("Layer", "L", "Layer", GH_ParamAccess.item, "A");
            pManager.AddTextParameter("DesignType", "DT", "DesignType", GH_ParamAccess.item, "Column Strip");
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
        }

        /// <summary>
        /// Names of the strips in the model when the run began. A strip of the same name is
        /// deleted before it is drawn again.
        /// </summary>
        List<string> names;
        /// <summary>
        /// Flat field values for the queued strip connectivity records; each record has 11 fields
        /// on ETABS and 10 on SAFE.
        /// </summary>
        List<string> tableDataAppendixA;
        /// <summary>
        /// Records queued for the connectivity table, one per curve segment.
        /// </summary>
        int numberRecordsToAppendA;

        /// <summary>
        /// Flat field values for the design overwrite table, ten per record.
        /// </summary>
        List<string> tableDataAppendixB;
        /// <summary>
        /// Records queued for the overwrite table; this grows in step with numberRecordsToAppendA.
        /// </summary>
        int numberRecordsToAppendB;

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Kudu.Utilities.SetGH_ActiveObject(this);

            // If the factors cannot be set, the method returns before the name snapshot and the
            // buffers are reset.
            if (!Kudu.Utilities.SetConversionFactors())
            {
                return;
            }

            names = new List<string>();
            int numberNames = 0;
            string[] stripNames = new string[0];
            // GetNameList fills stripNames by ref with the names of the design strips already in
            // the model.
            Kudu.Utilities.SapModel.DesignConcreteSlab.DesignStrip.GetNameList(ref numberNames, ref stripNames);
            names.AddRange(stripNames);

            tableDataAppendixA = new List<string>();
            numberRecordsToAppendA = 0;

            tableDataAppendixB = new List<string>();
            numberRecordsToAppendB = 0;
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();

            if (!Kudu.Utilities.IsAttached())
            {
                return;
            }

            // Connectivity table: the current rows are read, the queued rows appended and the
            // combined array written back, so existing strips are kept.
            if (tableDataAppendixA != null && tableDataAppendixA.Count() != 0)
            {
                // set new strip object connectivity
                string TableKey = "Strip Object Connectivity";
                string GroupName = null;
                int TableVersion = 0;
                string[] FieldsKeysIncluded = new string[0];
                int NumberRecords = 0;
                string[] TableData = new string[0];

                Kudu.Utilities.SapModel.DatabaseTables.GetTableForEditingArray(TableKey, GroupName,
                    ref TableVersion, ref FieldsKeysIncluded, ref NumberRecords, ref TableData);

                TableData = TableData.Concat(tableDataAppendixA.ToArray()).ToArray();

                // Four existing records plus a three-segment curve give NumberRecords 7.
                NumberRecords += numberRecordsToAppendA;

                Kudu.Utilities.SapModel.DatabaseTables.SetTableForEditingArray(TableKey, ref TableVersion,
                    ref FieldsKeysIncluded, NumberRecords, ref TableData);
            }

            // The overwrite table gets the same read, append and write steps, with its own record
            // count.
            if (tableDataAppendixB != null && tableDataAppendixB.Count() != 0)
            {
                string TableKey = "Concrete Slab Design Overwrites - Strip Based";
                string GroupName = null;
                int TableVersion = 0;
                string[] FieldsKeysIncluded = new string[0];
                int NumberRecords = 0;
                string[] TableData = new string[0];

                Kudu.Utilities.SapModel.DatabaseTables.GetTableForEditingArray(TableKey, GroupName,
                    ref TableVersion, ref FieldsKeysIncluded, ref NumberRecords, ref TableData);

                TableData = TableData.Concat(tableDataAppendixB.ToArray()).ToArray();

                NumberRecords += numberRecordsToAppendB;

                Kudu.Utilities.SapModel.DatabaseTables.SetTableForEditingArray(TableKey, ref TableVersion,
                    ref FieldsKeysIncluded, NumberRecords, ref TableData);
            }

            // Applies the edits only when one of the tables changed. Errors in the import show
            // its log as an error message.
            if ((tableDataAppendixA != null && tableDataAppendixA.Count() != 0) ||
                (tableDataAppendixB != null && tableDataAppendixB.Count() != 0))
            {
                // refresh sap
                bool fillImportLog = true;
                int numberFatalErrors = 0;
                int numberErrors = 0;
                int numberWarnings = 0;
                int numberInformationMessages = 0;
                string importLog = null;

                Kudu.Utilities.SapModel.DatabaseTables.ApplyEditedTables(
                        fillImportLog,
                        ref numberFatalErrors, ref numberErrors, ref numberWarnings, ref numberInformationMessages,
                        ref importLog);
                // Warnings and information messages alone do not raise a message.
                if (numberFatalErrors + numberErrors > 0)
                    AddRuntimeMessage(GH_RuntimeMessageLevel.Error, importLog);
            }
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = new bool();

            if (!DA.GetData(0, ref run))
                return;

            if (!run)
                return;

            if (!Kudu.Utilities.IsAttached())
            {
                return;
            }

            Curve curve = null;
            string layer = null;
            double startWidthLeft = new double();
            double startWidthRight = new double();
            double endWidthLeft = new double();
            double endWidthRight = new double();
            bool autoWiden = new bool();

            string autoWidenString = null;

            string designType = null;

            string name = null;
            
            DA.GetData(1, ref curve);
            DA.GetData(2, ref name);
            DA.GetData(3, ref startWidthLeft);
            DA.GetData(4, ref startWidthRight);
            DA.GetData(5, ref endWidthLeft);
            DA.GetData(6, ref endWidthRight);
            DA.GetData(7, ref autoWiden);
            DA.GetData(8, ref layer);
            DA.GetData(9, ref designType);

            // autoWiden is a bool, so exactly one of these two branches sets the text.
            if (autoWiden == true)
                autoWidenString = "True";
            if (autoWiden == false)
                autoWidenString = "False";

            // names is the snapshot from BeforeSolveInstance; a strip of the same name is removed
            // before its segments are queued again.
            if (names.Contains(name))
                Kudu.Utilities.SapModel.DesignConcreteSlab.DesignStrip.Delete(name);

            // Each segment becomes one record in each table, so a curve with three segments gives
            // three records in both.
            Curve[] curveSegments = curve.DuplicateSegments();
            int length = curveSegments.Length;

            for (int i = 0; i < length; i++)
            {
                string[] tableDataAppendixA = new string[0];
                string[] tableDataAppendixB = new string[0];

                double pointA_Left_X = 0;
                double pointA_Left_Y = 0;
                double pointA_Left_Z = 0;

                double pointA_Right_X = 0;
                double pointA_Right_Y = 0;
                double pointA_Right_Z = 0;

                string pointB_Left_Name = null;

                // The first segment creates both its start point and its end point, and its record
                // names both of them.
                if (i == 0)
                {
                    pointA_Left_X = curveSegments[i].PointAtStart.X;
                    pointA_Left_Y = curveSegments[i].PointAtStart.Y;
                    pointA_Left_Z = curveSegments[i].PointAtStart.Z;

                    pointA_Right_X = curveSegments[i].PointAtEnd.X;
                    pointA_Right_Y = curveSegments[i].PointAtEnd.Y;
                    pointA_Right_Z = curveSegments[i].PointAtEnd.Z;

                    // Points are named after the strip: for strip S, the first segment's points
                    // are S-1 and S-2.
                    string pointA_Left_Name = name + "-" + (i + 1).ToString();
                    pointB_Left_Name = name + "-" + (i + 2).ToString();

                    // Coordinates are converted to the model's default distance units before the
                    // points are added.
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Left_X, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Left_Y, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Left_Z, Utility.Unit.AbsoluteDistance);

                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Right_X, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Right_Y, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Right_Z, Utility.Unit.AbsoluteDistance);

                    // AddCartesian takes the name both by ref and as the requested user name, in
                    // the Global coordinate system.
                    Kudu.Utilities.SapModel.PointObj.AddCartesian(
                        pointA_Left_X, pointA_Left_Y, pointA_Left_Z,
                        ref pointA_Left_Name, pointA_Left_Name,
                        "Global", false, 0);

                    Kudu.Utilities.SapModel.PointObj.AddCartesian(
                        pointA_Right_X, pointA_Right_Y, pointA_Right_Z,
                        ref pointB_Left_Name, pointB_Left_Name,
                        "Global", false, 0);

                    // On ETABS the first record carries an extra empty field after the name, so
                    // the point names sit one place further right than in the SAFE record.
                    if (Kudu.Utilities.SAPObjectName == "CSI.ETABS.API.ETABSObject")
                    {
                        tableDataAppendixA = new string[]
                        {
                        name, null, pointA_Left_Name, pointB_Left_Name,         startWidthLeft.ToString(),     startWidthRight.ToString(), endWidthLeft.ToString(),    endWidthRight.ToString(),   autoWidenString,      layer,       null
                        };
                    }
                    else if (Kudu.Utilities.SAPObjectName == "CSI.SAFE.API.ETABSObject")
                    {
                        tableDataAppendixA = new string[]
                        {
                        name, pointA_Left_Name, pointB_Left_Name,               startWidthLeft.ToString(),     startWidthRight.ToString(), endWidthLeft.ToString(),    endWidthRight.ToString(),   autoWidenString,      layer,       null
                        };
                    }

                    // Every segment gets the same design overwrite record: the strip name, layer
                    // and design type, followed by fixed settings.
                    tableDataAppendixB = new string[]
                    {
                    name,         layer,                   designType,                   "Yes",   "No",           "",           "From Preferences",           "",           "",               "1"
                    };

                    this.tableDataAppendixA.AddRange(tableDataAppendixA);
                    this.tableDataAppendixB.AddRange(tableDataAppendixB);
                }
                else
                {
                    // Later segments add only their end point; their start is the end of the
                    // previous segment.
                    pointA_Right_X = curveSegments[i].PointAtEnd.X;
                    pointA_Right_Y = curveSegments[i].PointAtEnd.Y;
                    pointA_Right_Z = curveSegments[i].PointAtEnd.Z;

                    // For segment index i the new point is named S-(i+3), so i = 1 gives S-4.
                    string pointA_Name = name + "-" + (i + 3).ToString();

                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Right_X, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Right_Y, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref pointA_Right_Z, Utility.Unit.AbsoluteDistance);

                    Kudu.Utilities.SapModel.PointObj.AddCartesian(
                        pointA_Right_X, pointA_Right_Y, pointA_Right_Z,
                        ref pointA_Name,
                        pointA_Name,
                        "Global", false, 0);

                    // These records leave the first point column blank and put the new point in
                    // the second one, with empty values after the widths.
                    if (Kudu.Utilities.SAPObjectName == "CSI.ETABS.API.ETABSObject")
                    {
                        tableDataAppendixA = new string[]
                        {
                        name,             "", "",                                       pointA_Name,             startWidthLeft.ToString(),     startWidthRight.ToString(),     endWidthLeft.ToString(),             endWidthRight.ToString(),      "",     "",       ""
                    };
                    }
                    else if (Kudu.Utilities.SAPObjectName == "CSI.SAFE.API.ETABSObject")
                    {
                        tableDataAppendixA = new string[]
                        {
                        name,             "",                                       pointA_Name,                 startWidthLeft.ToString(),     startWidthRight.ToString(),     endWidthLeft.ToString(),             endWidthRight.ToString(),      "",     "",       ""
                    };
                    }

                    tableDataAppendixB = new string[]
                    {
                    name,             layer,               designType,                   "Yes",   "No",           "",           "From Preferences",           "",           "",               "1"
                    };

                    this.tableDataAppendixA.AddRange(tableDataAppendixA);
                    this.tableDataAppendixB.AddRange(tableDataAppendixB);
                }

                // Both counts rise once per segment, matching the one record queued in each table.
                this.numberRecordsToAppendA++;
                this.numberRecordsToAppendB++;
            }
        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                System.Drawing.Bitmap image = Properties.Resources.DrawDesignStrips;
                image.MakeTransparent();
                return image;
            }
        }

        public override Guid ComponentGuid
        {
            get { return new Guid("b1791e0d-6994-41f4-bf9f-b5ef147d4955"); }
        }
    }
}
