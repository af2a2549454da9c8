Imports System.IO
Imports Xunit

''' <summary>
''' The library as a caller uses it: new Helper(), then the cHelper and cOAPI calls, against the
''' analysis program's stand-in running in this process.
''' </summary>
Public Class HelperTests

    ''' <summary>
    ''' The model file is looked up in the folder the test assembly was loaded from, so model.json
    ''' must sit beside the build output; every Start call without its own file uses it.
    ''' </summary>
    Private Shared ReadOnly ModelFile As String = Path.Combine(Path.GetDirectoryName(GetType(HelperTests).Assembly.Location), "model.json")

    ''' <summary>
    ''' Builds a program on the given model and registers it under progID in this process, which is
    ''' where each Helper lookup below finds it; each test passes its own ProgID so registrations
    ''' from different tests don't collide.
    ''' </summary>
    Private Shared Function Start(progID As String, Optional modelFile As String = Nothing) As AnalysisProgram.Program
        Dim running As New AnalysisProgram.Program(If(modelFile, HelperTests.ModelFile), progID)
        running.SetAsActiveObject()
        Return running
    End Function

    <Fact>
    Public Sub GetObjectFindsTheProgramRegisteredUnderItsProgIDUntilItIsRevoked()
        Dim running = Start("Test.GetObject.API")
        Dim helper As cHelper = New Helper()
        ' The lookup uses a lowercase ProgID against the mixed-case registration, so the test
        ' requires ProgID matching to ignore case.
        Dim api As cOAPI = helper.GetObject("test.getobject.api")
        Assert.NotNull(api)
        ' Equal version numbers show that the returned object forwards to the running program.
        Assert.Equal(running.GetOAPIVersionNumber(), api.GetOAPIVersionNumber())
        Assert.Null(helper.GetObject("Test.NothingRuns.API"))
        ' Unsetting through the returned object removes the running program's registration, so the
        ' same lookup afterwards gives Nothing.
        api.UnsetAsActiveObject()
        Assert.Null(helper.GetObject("Test.GetObject.API"))
    End Sub

    <Fact>
    Public Sub GetObjectProcessFindsTheProgramByProgIDAndProcessId()
        Dim running = Start("Test.GetObjectProcess.API")
        Dim helper As cHelper = New Helper()
        ' The current process id is the right one because the program runs inside the test
        ' process.
        Dim pid As Integer = Process.GetCurrentProcess().Id
        Dim api As cOAPI = helper.GetObjectProcess("Test.GetObjectProcess.API", pid)
        Assert.NotNull(api)
        Dim count As Integer
        Dim names As String() = Nothing
        ' A result of 0 means success; count > 0 depends on model.json holding at least one point.
        Assert.Equal(0, api.SapModel.PointObj.GetNameList(count, names))
        Assert.True(count > 0)
        ' pid + 1 does not match the registration, so the lookup fails even though the ProgID is
        ' registered.
        Assert.Null(helper.GetObjectProcess("Test.GetObjectProcess.API", pid + 1))
        running.UnsetAsActiveObject()
        Assert.Null(helper.GetObjectProcess("Test.GetObjectProcess.API", pid))
    End Sub

    <Fact>
    Public Sub CreateObjectGivesNothingForAMissingFileAnUnknownExecutableOrAProgramThatEndsAtStart()
        Dim helper As cHelper = New Helper()
        ' A fresh GUID-named folder keeps this test's files apart from other runs.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        Dim unknown As String = Path.Combine(folder, "Unknown.exe")
        File.WriteAllText(unknown, "")
        ' The three failures each give Nothing rather than throwing: a path with no file, an empty
        ' file that cannot run, and a ProgID that nothing registers.
        Assert.Null(helper.CreateObject(Path.Combine(folder, "Missing.exe")))
        Assert.Null(helper.CreateObject(unknown))
        Assert.Null(helper.CreateObjectProgID("Test.NotInstalled.API"))
        ' This assembly, product version 22.0.0, takes the event-signalled launch and ends at once:
        ' it has no entry point. The variable the launch sets is already set here.
        Dim ending As String = Path.Combine(folder, "ETABS.exe")
        File.Copy(GetType(HelperTests).Assembly.Location, ending)
        Environment.SetEnvironmentVariable("CSI_VERSION_API", "0")
        ' The launch runs on a task so the test is bounded: Wait returns False after 60000 ms and
        ' fails the assert instead of hanging.
        Dim launch = Task.Run(Function() helper.CreateObject(ending))
        Assert.True(launch.Wait(60000))
        Assert.Null(launch.Result)
        ' The process-wide variable is cleared so later tests don't see it, though a failed assert
        ' above leaves it set.
        Environment.SetEnvironmentVariable("CSI_VERSION_API", Nothing)
    End Sub

    <Fact>
    Public Sub TheVersionAndTheRemoteVariantsAreAsWritten()
        Dim helper As cHelper = New Helper()
        Assert.True(helper.GetOAPIVersionNumber() > 0)
        Assert.Throws(Of NotImplementedException)(Function() helper.GetObjectHost("localhost", "Test.Remote.API"))
        Assert.Throws(Of NotImplementedException)(Function() helper.CreateObjectProgIDHostPort("localhost", 1, "Test.Remote.API"))
    End Sub

    <Fact>
    Public Sub TheWrappedProgramForwardsItsCallsAndKeepsItsSapModel()
        Start("Test.Forwarding.API")
        Dim api As cOAPI = CType(New Helper(), cHelper).GetObject("Test.Forwarding.API")
        Assert.Equal(0, api.ApplicationStart())
        Assert.Equal(0, api.Hide())
        Assert.False(api.Visible())
        Assert.Equal(0, api.Unhide())
        Assert.True(api.Visible())
        ' Assert.Same checks reference identity, so SapModel and the nested DesignStrip must give
        ' the same object on every access.
        Assert.Same(api.SapModel, api.SapModel)
        Assert.Same(api.SapModel.DesignConcreteSlab.DesignStrip, api.SapModel.DesignConcreteSlab.DesignStrip)
        Assert.Equal(0, api.ApplicationExit(False))
        ' ApplicationExit also ends the registration, so a new Helper finds nothing under the
        ' ProgID.
        Assert.Null(CType(New Helper(), cHelper).GetObject("Test.Forwarding.API"))
    End Sub

    ''' <summary>
    ''' A program whose API version is below a member's first version does not reach the member:
    ''' methods give -99 and properties Nothing; a current program reaches them.
    ''' </summary>
    <Fact>
    Public Sub VersionGatesRefuseMembersThatAnOlderProgramLacks()
        Dim oldModel As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".json")
        Dim model = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(ModelFile))
        ' Lowering ApiVersion to 1.0 in a temp copy puts the old program below the first versions
        ' of the members checked below.
        model("ApiVersion") = 1.0
        File.WriteAllText(oldModel, model.ToString())
        Start("Test.OldVersion.API", oldModel)
        Start("Test.NewVersion.API")
        Dim helper As cHelper = New Helper()
        Dim oldModelApi As cSapModel = helper.GetObject("Test.OldVersion.API").SapModel
        Dim newModelApi As cSapModel = helper.GetObject("Test.NewVersion.API").SapModel
        Assert.Equal(-99, oldModelApi.DesignConcreteSlab.StartSlabDesign())
        Assert.Equal(-99, oldModelApi.DesignShearWall.SetComboStrength("Combo", True))
        ' The arguments don't matter here, because the gate gives -99 before the call reaches the
        ' program.
        Assert.Equal(-99, oldModelApi.DesignConcreteSlab.DesignStrip.GetDesignStrip_1("", 0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing))
        Assert.Null(oldModelApi.DesignConcreteShell.ACI350_20)
        Assert.NotNull(newModelApi.DesignConcreteShell.ACI350_20)
        Dim count As Integer
        Dim names As String() = Nothing
        Assert.Equal(0, newModelApi.DesignConcreteSlab.DesignStrip.GetNameList(count, names))
        Dim designType As Integer
        Dim points As String() = Nothing
        Dim x, y, z, wbLeft, wbRight, waLeft, waRight As Double()
        Dim autoWiden As Boolean() = Nothing
        ' names(0) depends on the model holding at least one design strip; the outputs are ByRef,
        ' so points and x arrive filled, one coordinate per point.
        Assert.Equal(0, newModelApi.DesignConcreteSlab.DesignStrip.GetDesignStrip_1(names(0), designType, points, x, y, z, wbLeft, wbRight, waLeft, waRight, autoWiden))
        Assert.Equal(points.Length, x.Length)
    End Sub

    <Fact>
    Public Sub ShellDesignKeepsItsCodeAndShearWallDesignReadsThePierSummary()
        Start("Test.Design.API")
        Dim model As cSapModel = CType(New Helper(), cHelper).GetObject("Test.Design.API").SapModel
        Dim code As String = Nothing
        Assert.Equal(0, model.DesignConcreteShell.SetCode("Eurocode_2_2004"))
        Assert.Equal(0, model.DesignConcreteShell.GetCode(code))
        Assert.Equal("Eurocode_2_2004", code)
        ' s holds 10 and d holds 29 empty array slots, passed ByRef in the method's parameter
        ' order: s(0)–s(6), then d(0)–d(3), then s(7), then d(4)–d(28), then s(8) and s(9).
        Dim s(9)() As String
        Dim d(28)() As Double
        Assert.Equal(0, model.DesignShearWall.GetPierSummaryResults(s(0), s(1), s(2), s(3), s(4), s(5), s(6), d(0), d(1), d(2), d(3), s(7), d(4), d(5), d(6), d(7), d(8), d(9), d(10), d(11), d(12), d(13), d(14), d(15), d(16), d(17), d(18), d(19), d(20), d(21), d(22), d(23), d(24), d(25), d(26), d(27), d(28), s(8), s(9)))
        ' The model's pier summary has two rows, both for P1, so the second string array and the
        ' fourth double array each have two entries.
        Assert.Equal({"P1", "P1"}, s(1))
        Assert.Equal({0.42, 0.51}, d(3))
    End Sub

End Class
