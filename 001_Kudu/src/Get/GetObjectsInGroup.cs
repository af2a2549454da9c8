/*
 * Grasshopper component that, once its Run input is true and the model is attached, reads one
 * group name and asks the analysis API (GroupDef.GetAssignments) which objects belong to that
 * group. It outputs the return code, the name it was given, the member count, and two parallel
 * lists of type codes and object names. BeforeSolveInstance registers the component with Utilities
 * before each solve. Any early return in SolveInstance leaves every output unset for that run.
 */
using System;
using System.Linq;
using Grasshopper.Kernel;
using Kudu.Properties;
using System.Drawing;

namespace Kudu.Get
    {
    public class GetObjectsInGroup : GH_Component
        {
        public GetObjectsInGroup()
            : base("Get Objects In Group", "GtObjctsInGrp",
                  "EvteLin.SapModel.GroupDef.GetAssignments()",
                  "Kudu", "+Get")
            {
            }  // Constructor

        /// <summary>
        /// Places the component in the fourth exposure section of its tab, after the tertiary items
        /// such as GetPiers.
        /// </summary>
        public override GH_Exposure Exposure => GH_Exposure.quarternary;

        protected override void RegisterInputParams(GH_InputParamManager pManager)
            {
            // Defaults to false, so the component stays idle until the user sets Run to true.
            pManager.AddBooleanParameter("Run?", "R?", "Run?",
                GH_ParamAccess.item, false);
            // Item access means one group name per solve; a list of names makes Grasshopper run
            // SolveInstance once per name.
            pManager.AddTextParameter("Name", "N",
                "The name of an existing object.",
                GH_ParamAccess.item); }

        protected override void RegisterOutputParams(GH_OutputParamManager pManager)
            {
            pManager.AddIntegerParameter("Ret", "R",
                "Returns zero if the data is successfully retrieved, " +
                "otherwise it returns a nonzero value.",
                GH_ParamAccess.item);
            pManager.AddTextParameter("Name", "N",
                "The name of an existing group.",
                GH_ParamAccess.item);
            pManager.AddIntegerParameter("NumberItems", "NI",
                "The number of assignments made to the specified group.",
                GH_ParamAccess.item);
            // Index i of this list and index i of ObjectName describe the same group member.
            pManager.AddIntegerParameter("ObjectType", "OT",
                "This is a list that includes the object type of each item in the group. " +
                "1 = Point object, 2 = Frame object, 3 = Cable object, 4 = Tendon object, " +
                "5 = Area object, 6 = Solid object, 7 = Link object.",
                GH_ParamAccess.list);
            pManager.AddTextParameter("ObjectName", "ON",
                "This is a list that includes the name of each item in the group.",
                GH_ParamAccess.list);
            }  // RegisterOutputParams

        protected override void BeforeSolveInstance()
            {
            base.BeforeSolveInstance();
            // Runs before each solve pass, so Utilities is handed this component ahead of any API
            // call in SolveInstance.
            Utilities.SetGH_ActiveObject(this);
            }  // BeforeSolveInstance

        protected override void AfterSolveInstance()
            {
            // Adds nothing to the base behaviour; unlike GetPiers, no unit reset follows the
            // solve.
            base.AfterSolveInstance();
            }  // AfterSolveInstance

        protected override void SolveInstance(IGH_DataAccess DA)
            {
            // Declare and initialize variables
            bool run = false;
            // The arrays start empty and are passed by reference to the API call, which is how the
            // results come back.
            int ret = 0;
            string name = null;
            int numberItems = 0;
            int[] objectType = new int[] { };
            string[] objectName = new string[] { };

            // Code only runs if the user clicks on run
            if (!DA.GetData(0, ref run))
                return; 
            // A false Run value returns here, so the model is never queried.
            if (run == false)
                return;

            // Code only runs if Etabs is accessible
            if (!Utilities.IsAttached())
                return; 

            // Gather data from the Grasshopper UI
            if (!DA.GetData(1, ref name))
                return;

            // Execute the API function
            ret = Utilities.SapModel.GroupDef.GetAssignments(name, ref numberItems,
                ref objectType, ref objectName);
                
            // Check and set outputs
            Utilities.CheckRet(ret);
            // The return code is output as received after CheckRet, so a nonzero value still
            // reaches R next to whatever the lists hold.
            DA.SetData(0, ret);
            DA.SetData(1, name);
            DA.SetData(2, numberItems);                                                       
            // ToList turns the returned arrays into the lists SetDataList expects; output indices
            // follow the registration order.
            DA.SetDataList(3, objectType.ToList());                                                     
            DA.SetDataList(4, objectName.ToList());                                                   
            }  // SolveInstance

        protected override Bitmap Icon
            {
            get
                {
                // MakeTransparent with no argument makes the colour of the bitmap's lower-left
                // pixel transparent.
                Bitmap icon = Resources.DefineGroupDefinitions;
                icon.MakeTransparent();
                return icon;
                }
            }  // Icon

        /// <summary>
        /// The fixed GUID identifies this component in saved definitions; changing it stops
        /// existing files from finding it.
        /// </summary>
        public override Guid ComponentGuid => new Guid("3914c25e-59bc-4819-9f7b-b1a3fb18a45d");
        }  // public class GetObjectsInGroup : GH_Component
    }  // namespace Kudu.Get
