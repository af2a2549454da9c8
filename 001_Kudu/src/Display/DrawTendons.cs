/*
 * Draws tendons in the connected model from curves and writes them through the tendon connectivity
 * database table. BeforeSolveInstance takes a snapshot of the existing tendon names and clears the
 * buffer. Each SolveInstance with Run true deletes a tendon of the same name, adds a point at each
 * segment vertex, and queues two records per curve segment with fixed load and profile settings.
 * AfterSolveInstance appends the queued records to the table, writes the table back and applies
 * the edits. It shows the import log when the log reports errors.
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
    public class DrawTendons : GH_Component
    {
        public DrawTendons() : base("Draw Tendons", "DrwTndns",
            "EvteLin.SapModel.DatabaseTables().",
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
            pManager.AddTextParameter("Layer", "L", "Layer", GH_ParamAccess.item, "A");
        }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
        {
        }

        /// <summary>
        /// Flat field values for the queued tendon records, 27 per record.
        /// </summary>
        List<string> tableDataAppendix; 
        /// <summary>
        /// Number of queued records; each curve adds twice its segment count.
        /// </summary>
        int numberRecordsToAppend;

        List<string> names;

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();

            Kudu.Utilities.SetGH_ActiveObject(this);

            if (!Kudu.Utilities.SetConversionFactors())
            {
                return;
            }

            tableDataAppendix = new List<string>();
            numberRecordsToAppend = 0;

            names = new List<string>();
            // The tendons already in the model: one of the same name is deleted before it is redrawn.
            int numberNames = 0;
            string[] tendonNames = new string[0];
            Kudu.Utilities.SapModel.TendonObj.GetNameList(ref numberNames, ref tendonNames);
            names.AddRange(tendonNames);
        }

        /// <summary>
        /// Appends the buffered tendon rows to the current table contents, then applies the edits
        /// with the import log filled.
        /// </summary>
        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();

            if (!Kudu.Utilities.IsAttached())
            {
                return;
            }

            if (tableDataAppendix != null && tableDataAppendix.Count() != 0)
            {
                // set new concrete slab tendon
                string TableKey = "Tendon Object Connectivity";
                string GroupName = null;
                int TableVersion = 0;
                string[] FieldsKeysIncluded = new string[0];
                int NumberRecords = 0;
                string[] TableData = new string[0];

                // Existing rows are read first and the new ones appended, so the tendons already
                // in the table are kept.
                Kudu.Utilities.SapModel.DatabaseTables.GetTableForEditingArray(TableKey, GroupName,
                    ref TableVersion, ref FieldsKeysIncluded, ref NumberRecords, ref TableData);

                TableData = TableData.Concat(tableDataAppendix.ToArray()).ToArray();

                NumberRecords += numberRecordsToAppend;

                Kudu.Utilities.SapModel.DatabaseTables.SetTableForEditingArray(TableKey, ref TableVersion,
                    ref FieldsKeysIncluded, NumberRecords, ref TableData);
            }

            if (tableDataAppendix != null && tableDataAppendix.Count() != 0)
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
                // Only fatal errors and errors raise the message; warnings alone do not.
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

            string name = null;
            Curve curve = null;
            int numberPointsInTendon = new int();
            string layer = null;

            DA.GetData(1, ref curve);
            DA.GetData(2, ref name);
            DA.GetData(3, ref layer);

            // Deletes a tendon of the same name before redrawing. names holds the tendons that
            // were in the model when the solution began.
            if (names.Contains(name))
                Kudu.Utilities.SapModel.TendonObj.Delete(name, eItemType.Objects);

            // Fixed values written into every record; only the name, point, station fields, X, Y,
            // CGS locations and layer vary.
            int loadAssignmentType = 1;
            double setModifiersAt = 0;
            string anchorAtStartByGroupName = "None";
            int anchorAtStartLoadAssignment = 1;
            string anchorAtEndByGroupName = "None";
            string prestressProperties = "Linear";
            double prestress = 1;
            // The full length of the curve in the model's units. Each CGS location is a tenth of
            // it, so a 30-unit curve gives 3 at both ends.
            double curveLength = curve.GetLength();
            Kudu.Utilities.ConvertToDefaultUnits(ref curveLength, Utility.Unit.AbsoluteDistance);

            double cgsFirstPointLocation = curveLength / 10;
            double cgsLastPointLocation = curveLength / 10;

            double cgsFirstPointAngle = 0;
            double cgsLastPointAngle = 0;

            string notes = null;

            // A tendon point is placed at the start of the first segment and at the end of each
            // segment, so n segments give n + 1 points.
            Curve[] curveSegments = curve.DuplicateSegments();
            int length = curveSegments.Length;

            numberPointsInTendon = length + 1;

            // Two records per segment: for 3 segments i runs from 0 to 5, rows 0 to 3 carry points
            // 1 to 4, and rows 4 and 5 carry no point name with X and Y left at 0.
            for (int i = 0; i < length * 2; i++)
            {
                string[] tableDataAppendix = new string[0];

                double PointX = 0;
                double PointY = 0;
                double PointZ = 0;

                string PointName = null;
                string PointNumberOfPointsInTendon = null;

                if (i < numberPointsInTendon)
                {
                    // Row 0 takes the first segment's start point; any row i > 0 takes the end of
                    // segment i - 1.
                    if (i == 0)
                    {
                        PointX = curveSegments[0].PointAtStart.X;
                        PointY = curveSegments[0].PointAtStart.Y;
                        PointZ = curveSegments[0].PointAtStart.Z;
                    }
                    else
                    {
                        PointX = curveSegments[i - 1].PointAtEnd.X;
                        PointY = curveSegments[i - 1].PointAtEnd.Y;
                        PointZ = curveSegments[i - 1].PointAtEnd.Z;
                    }

                    // Points are named after the tendon, so tendon T gets T-1, T-2 and so on.
                    PointName = name + "-" + (i + 1).ToString();

                    Kudu.Utilities.ConvertToDefaultUnits(ref PointX, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref PointY, Utility.Unit.AbsoluteDistance);
                    Kudu.Utilities.ConvertToDefaultUnits(ref PointZ, Utility.Unit.AbsoluteDistance);

                    Kudu.Utilities.SapModel.PointObj.AddCartesian(
                        PointX, PointY, PointZ,
                        ref PointName,
                        PointName,
                        "Global", false, 0);
                }
                else
                {
                    PointName = null;
                }

                // The point count appears only in the first record of each tendon.
                if (i == 0)
                {
                    PointNumberOfPointsInTendon = numberPointsInTendon.ToString();
                }
                else
                {
                    PointNumberOfPointsInTendon = null;
                }

                int PointStation = 0;
                int PointNumberOfPoints = 0;
                string PointStationType = null;
                string PointCoordinateOption = null;

                // Even rows start a station of type Straight with coordinate option 2 and one
                // point; odd rows continue it with two points. For rows 0 to 5 the stations run 1,
                // 1, 2, 2, 3, 3.
                if (i % 2 == 0)
                {
                    PointStation = (i + 2) / 2;
                    PointStationType = "Straight";
                    PointCoordinateOption = "2";
                    PointNumberOfPoints = 1;
                }
                else
                {
                    PointStation = (i + 1) / 2;
                    PointStationType = null;
                    PointCoordinateOption = null;
                    PointNumberOfPoints = 2;
                }

                // Each record holds the name, point count, point name, station fields, X and Y,
                // then the fixed load, anchor and prestress values, CGS locations and angles,
                // layer and notes; Z sets the point's position but is not written here.
                tableDataAppendix = new string[]
                {
                name,   PointNumberOfPointsInTendon,    PointName,      PointStation.ToString(),  PointStationType,   PointCoordinateOption,  null,   PointNumberOfPoints.ToString(),     PointX.ToString(),  PointY.ToString(),
                loadAssignmentType.ToString(),  setModifiersAt.ToString(),  anchorAtStartByGroupName,   anchorAtStartLoadAssignment.ToString(),     anchorAtEndByGroupName,     prestressProperties,    prestress.ToString(),
                cgsFirstPointLocation.ToString(),   cgsLastPointLocation.ToString(),    null,   null,   cgsFirstPointAngle.ToString(),  null,   null,   cgsLastPointAngle.ToString(),   layer,  notes
                };

                // Appends to the component-level buffer, not to the local array of the same name.
                this.tableDataAppendix.AddRange(tableDataAppendix);

                this.numberRecordsToAppend++;
            }
        }

        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                System.Drawing.Bitmap image = Properties.Resources.DrawTendons;
                image.MakeTransparent();
                return image;
            }
        }

        public override Guid ComponentGuid
        {
            get { return new Guid("79188e1a-4a4e-4879-b591-5627c5e97dce"); }
        }
    }
}
