using Grasshopper.Kernel;
using System;
using System.Linq;
using System.Windows.Forms;
using Rhino.Geometry;
using Grasshopper.Kernel.Parameters;
using EvteLin;
using static Kudu.Properties.Resources;
using static Kudu.Utilities;
using Kudu.Properties;

namespace Kudu.Get
{
    /// <summary>
    /// Reports the groups assigned to one named object by querying each object type with the same
    /// name.
    /// </summary>
    public class GetObjectGroupAssigns : GH_Component
    {
        /// <summary>
        /// Each implementation of GH_Component must provide a public constructor without any arguments.
        /// Category represents the Tab in which the component will appear, Subcategory the panel. If you use non-existing tab or panel names, new tabs/panels will automatically be created.
        /// </summary>
        public GetObjectGroupAssigns()
          : base("Get Object Group Assigns", "GtObjctGrpAssgns", "EvteLin.SapModel._.GetGroup()", "Kudu", "+Get")
        { }

        /// <summary>
        /// Gets the exposure.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.quinary;

        protected override void RegisterInputParams(GH_Component.GH_InputParamManager pManager)
        {
            pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
            pManager.AddTextParameter("Name", "N", "The name of an existing object.", GH_ParamAccess.item);
        }
        protected override void RegisterOutputParams(GH_Component.GH_OutputParamManager pManager)
        {
            pManager.AddIntegerParameter("Ret", "R", "Returns zero if the data is successfully retrieved, otherwise it returns a nonzero value.", GH_ParamAccess.item);
            pManager.AddTextParameter("Name", "N", "The name of an existing object.", GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberGroups", "NG", "The number of group names retrieved.", GH_ParamAccess.item);
            pManager.AddTextParameter("GroupName", "GN", "This is a list of the names of the groups to which the object is assigned.", GH_ParamAccess.item);
        }

        protected override void BeforeSolveInstance()
        {
            base.BeforeSolveInstance();
            SetGH_ActiveObject(this);
        }

        protected override void AfterSolveInstance()
        {
            base.AfterSolveInstance();
        }

        protected override void SolveInstance(IGH_DataAccess DA)
        {
            bool run = false;
            if (!DA.GetData(0, ref run))
                return;
            if (!run)
                return;
            // Stops unless a model is attached, because every call below goes through SapModel.
            if (!IsAttached())
                return;

            // Get Data
            var ret = 1;
            string name = null;
            int numName = 0;
            string[] groupNames = new string[0];

            // Without a name, no outputs are set.
            if (!DA.GetData<string>(1, ref name))
                return;

            // Only the call whose object type has the name writes numName and groupNames, and the
            // product of the returns is 0 as soon as one of them finds it.
            ret *= SapModel.PointObj.GetGroupAssign(name, ref numName, ref groupNames);
            ret *= SapModel.FrameObj.GetGroupAssign(name, ref numName, ref groupNames);
            ret *= SapModel.AreaObj.GetGroupAssign(name, ref numName, ref groupNames);
            ret *= SapModel.LinkObj.GetGroupAssign(name, ref numName, ref groupNames);
            ret *= SapModel.CableObj.GetGroupAssign(name, ref numName, ref groupNames);
            ret *= SapModel.TendonObj.GetGroupAssign(name, ref numName, ref groupNames);

            CheckRet(ret);
            DA.SetData(0, ret);
            DA.SetData(1, name);
            DA.SetData(2, numName);
            DA.SetDataList(3, groupNames.ToList());

        }

        /// <summary>
        /// Provides an Icon for the component.
        /// </summary>
        protected override System.Drawing.Bitmap Icon
        {
            get
            {
                var icon = Resources.DefineGroupDefinitions;
                icon.MakeTransparent();
                return icon;
            }
        }

        /// <summary>
        /// Gets the unique ID for this component.
        /// </summary>
        public override Guid ComponentGuid => new Guid("3914c25e-59bc-4819-9f7b-b1a3fb18a45a");
    }
}
