/*
 * Sends a frame design procedure setting to SapModel.FrameObj.SetDesignProcedure as a Grasshopper
 * component and outputs the integer the call returns. Nothing is sent unless the Run input is true
 * and Utilities.IsAttached() returns true. The procedure code and item type code come from two
 * integer parameters built by the static MyType and ItemType factories. Each factory offers a
 * named-value list and defaults to 0. Before each solve the component registers itself through
 * Utilities.SetGH_ActiveObject, and the return value passes through Utilities.CheckRet before it
 * is output.
 */
using Grasshopper;
using Grasshopper.Kernel;
using Grasshopper.Kernel.Parameters;
using System;
using System.Drawing;
using EvteLin;

namespace Kudu.Design
{
  public class OverrideFrameDesignProcedure : GH_Component
  {
    public OverrideFrameDesignProcedure()
      : base("Override Frame Design Procedure", "OvrrdFrmDsgnPrcdr", "EvteLin.SapModel.FrameObj.SetDesignProcedure().", "Kudu", "+Design")
    { }
    public override GH_Exposure Exposure
    {
      get { return GH_Exposure.senary; }
    }
    protected override void RegisterInputParams(GH_InputParamManager pManager)
    {
      pManager.AddBooleanParameter("Run?", "R?", "Run?", GH_ParamAccess.item, false);
      pManager.AddTextParameter("Name", "N", "", GH_ParamAccess.item);
      pManager[1].Optional = true;
      // These become inputs 2 and 3, which SolveInstance reads by index, so this registration
      // order must match the indices used there.
      Params.RegisterInputParam(MyType());
      Params.RegisterInputParam(ItemType());
    }

    protected override void RegisterOutputParams(GH_OutputParamManager pManager)
    {
      pManager.AddIntegerParameter("Ret", "R", "Ret", GH_ParamAccess.item);
    }

    protected override void BeforeSolveInstance()
    {
      base.BeforeSolveInstance();
      Utilities.SetGH_ActiveObject(this);
    }
    protected override void AfterSolveInstance()
    {
      base.AfterSolveInstance();
    }
    protected override void SolveInstance(IGH_DataAccess DA)
    {
      bool runIt = false;
      // Returns with no output if Run is missing or false, so the model is only changed once the
      // toggle is set.
      if (!DA.GetData(0, ref runIt))
      {
        return;
      }

      if (!runIt)
      {
        return;
      }

      if (!Utilities.IsAttached())
      {
        return;
      }

      // Name stays null when optional input 1 is empty, and that null is passed to the call
      // unchanged.
      string Name = null;
      int MyType = 0;
      int ItemType = 0;
      DA.GetData(1, ref Name);
      DA.GetData(2, ref MyType);
      DA.GetData(3, ref ItemType);

      // ItemType is cast straight to eItemType, so an integer outside the named list is still cast
      // and passed on.
      int RetVal = Utilities.SapModel.FrameObj.SetDesignProcedure(Name, MyType, (eItemType)ItemType);
      Utilities.CheckRet(RetVal);
      DA.SetData(0, RetVal);
    }

    protected override System.Drawing.Bitmap Icon
    {
      get
      {
        var bmp = Properties.Resources.AssignFrameLoads;
        bmp.MakeTransparent();
        return bmp;
      }
    }
    public override Guid ComponentGuid
    {
      get { return new Guid("0b36e7fd-94a4-442f-a8ee-56c8eaed5906"); }
    }

    internal static IGH_Param MyType()
    {
      Param_Integer param = new Param_Integer();
      param.Name = "MyType";
      param.NickName = "MT";
      param.Description = "This is an integer from the list below, indicating the design procedure type desired for the specified frame object. Program determined = 0; Steel Frame Design = 1; Concrete Frame Design = 2; Composite Beam Design = 3; Steel Joist Design = 4; No Design = 7; Composite Column Design = 13.";
      param.Access = GH_ParamAccess.item;
      param.Optional = true;

      // The codes jump from 4 to 7 and then 13, so only these seven values appear in the menu,
      // each labelled with its name and number.
      param.AddNamedValue("ProgramDetermined, 0", 0);
      param.AddNamedValue("SteelFrameDesign, 1", 1);
      param.AddNamedValue("ConcreteFrameDesign, 2", 2);
      param.AddNamedValue("CompositeBeamDsign, 3", 3);
      param.AddNamedValue("SteelJoistDesign, 4", 4);
      param.AddNamedValue("NoDesign, 7", 7);
      param.AddNamedValue("CompositeColumnDesign, 13", 13);
      // With persistent data of 0, an unconnected input yields Program determined.
      param.SetPersistentData(0);
      return param;
    }
    internal static IGH_Param ItemType()
    {
      Param_Integer param = new Param_Integer();
      param.Name = "ItemType";
      param.NickName = "IT";
      param.Description = "This is one of the following items in the eItemType enumeration. If this item is Objects, the assignment is made to the point object specified by the Name item. If this item is Group, the assignment is made to all point objects in the group specified by the Name item. If this item is SelectedObjects, the assignment is made to all selected point objects and the Name item is ignored.";
      param.Access = GH_ParamAccess.item;
      param.Optional = true;

      param.AddNamedValue("Object, 0", 0);
      param.AddNamedValue("Group, 1", 1);
      param.AddNamedValue("SelectedObjects, 2", 2);
      // The default of 0 selects Object, so Name picks one item unless Group or SelectedObjects is
      // chosen.
      param.SetPersistentData(0);
      return param;
    }
  }
}
