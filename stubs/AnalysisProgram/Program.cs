// Stand-in for the running analysis program: an in-process program object over a model read from a JSON model file.
using System;
using System.Diagnostics;
using System.IO;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using EvteLin;
using Newtonsoft.Json;

namespace AnalysisProgram
{
    /// <summary>
    /// The program object a running analysis program hands to the API. It holds one model, read from
    /// the file given, and makes itself found under its ProgID, and as "ProgID:pid", while it is the
    /// active object.
    /// </summary>
    public class Program : cOAPI
    {
        readonly ProgramModel model;
        bool visible = true;
        int activeCookie;
        int rotCookie;
        IRunningObjectTable rot;

        /// <param name="progID">The ProgID to be found under; by default the first one that Kudu's
        /// GetJoints compares the attached program's name with.</param>
        public Program(string modelFile, string progID = "CSI.ETABS.API.ETABSObject")
        {
            ProgID = progID;
            Model = JsonConvert.DeserializeObject<Model>(File.ReadAllText(modelFile));
            model = new ProgramModel(Model);
        }

        public string ProgID { get; }

        /// <summary>The model the program holds; every call reads and changes this one.</summary>
        public Model Model { get; }

        public cSapModel SapModel => model;

        public int ApplicationStart(eUnits Units = eUnits.kip_in_F, bool visible = true, string FileName = "") => 0;

        public int ApplicationStart() => 0;

        public int ApplicationExit(bool FileSave) => UnsetAsActiveObject();

        public double GetOAPIVersionNumber() => Model.ApiVersion;

        public int Hide() { visible = false; return 0; }

        public int Unhide() { visible = true; return 0; }

        public bool Visible() => visible;

        public int InternalExec(int operation) => throw new NotImplementedException();

        /// <summary>
        /// Registers the program as the active object of its ProgID and in the running object table
        /// as "ProgID:pid", as a running program does so that clients can attach to it.
        /// </summary>
        public int SetAsActiveObject()
        {
            if (activeCookie != 0)
                return 0;
            CLSIDFromProgID(ProgID, out Guid clsid);
            RegisterActiveObject(this, ref clsid, 0, out activeCookie);
            GetRunningObjectTable(0, out rot);
            CreateFileMoniker(ProgID + ":" + Process.GetCurrentProcess().Id, out IMoniker moniker);
            rotCookie = rot.Register(0, this, moniker);
            return 0;
        }

        public int UnsetAsActiveObject()
        {
            if (rotCookie != 0)
                rot.Revoke(rotCookie);
            if (activeCookie != 0)
                RevokeActiveObject(activeCookie, IntPtr.Zero);
            rotCookie = activeCookie = 0;
            return 0;
        }

        [DllImport("ole32.dll", CharSet = CharSet.Unicode, PreserveSig = false)]
        static extern void CLSIDFromProgID(string progId, out Guid clsid);

        [DllImport("oleaut32.dll", PreserveSig = false)]
        static extern void RegisterActiveObject([MarshalAs(UnmanagedType.IUnknown)] object punk, ref Guid clsid, int flags, out int cookie);

        [DllImport("oleaut32.dll", PreserveSig = false)]
        static extern void RevokeActiveObject(int cookie, IntPtr reserved);

        [DllImport("ole32.dll", PreserveSig = false)]
        static extern void GetRunningObjectTable(int reserved, out IRunningObjectTable rot);

        [DllImport("ole32.dll", CharSet = CharSet.Unicode, PreserveSig = false)]
        static extern void CreateFileMoniker(string name, out IMoniker moniker);
    }
}
