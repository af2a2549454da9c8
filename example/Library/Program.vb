Imports EvteLin

''' <summary>
''' Starts the analysis program's stand-in on a model file and sets it active, then attaches to it as
''' a caller of the library would and prints what it reads.
''' Usage: Library.exe model.json [ProgID]
''' </summary>
Module Program

    Function Main(args As String()) As Integer
        ' The program's part: it runs and makes itself found.
        Dim running As AnalysisProgram.Program = If(args.Length > 1, New AnalysisProgram.Program(args(0), args(1)), New AnalysisProgram.Program(args(0)))
        running.SetAsActiveObject()
        Dim progID As String = running.ProgID

        ' The caller's part.
        Dim helper As cHelper = New Helper()
        Dim api As cOAPI = helper.GetObject(progID)
        Dim byProcess As cOAPI = helper.GetObjectProcess(progID, Process.GetCurrentProcess().Id)
        If api Is Nothing OrElse byProcess Is Nothing Then
            Console.WriteLine("No running program is attached under " & progID & ".")
            Return 1
        End If
        Console.WriteLine("Attached to " & progID & ", API version " & api.GetOAPIVersionNumber())
        Dim count As Integer
        Dim names As String() = Nothing
        api.SapModel.PointObj.GetNameList(count, names)
        For Each name As String In names
            Dim x, y, z As Double
            byProcess.SapModel.PointObj.GetCoordCartesian(name, x, y, z, "Global")
            Console.WriteLine(name & ": " & x & ", " & y & ", " & z)
        Next
        running.UnsetAsActiveObject()
        Return 0
    End Function

End Module
