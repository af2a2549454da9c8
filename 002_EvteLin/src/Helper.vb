Option Explicit On

Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading
Imports System.Reflection
Imports System.Linq

''' <summary>
''' Only cHelper is exposed to COM, and no class interface is generated.
''' </summary>
<ClassInterface(ClassInterfaceType.None), Guid("C200E331-1F79-432B-B64B-1BCC695BA1D4"), ComVisible(True)>
Public Class Helper
    Implements cHelper

    Private Shared m_msgRemoteAPI As String = "This feature is not yet available only in the registered licensed versions."
    Private Shared m_OAPIVersionNumber As Double = -1

    Private Shared ReadOnly Property OAPIVersionNumber() As Double
        Get
            ' -1 means not yet computed. A failure caches 0, so the lookup is never retried.
            If m_OAPIVersionNumber = -1 Then
                Try
                    Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location)
                    ' For example, file version 3.12 gives 3 + 0.012 = 3.012. A minor part must
                    ' stay below 1000 or it spills into the major part.
                    m_OAPIVersionNumber = fvi.FileMajorPart + 0.001 * fvi.FileMinorPart
                Catch ex As Exception
                    m_OAPIVersionNumber = 0
                End Try
            End If
            Return m_OAPIVersionNumber
        End Get
    End Property

    Private Function cHelper_CreateObjectProgID(progID As String) As cOAPI Implements cHelper.CreateObjectProgID
        ' Any exception here produces Nothing rather than propagating.
        Try
            ' Try the most common path variables (may be pointing to important versions)
            Dim s As String = Environment.GetEnvironmentVariable(progID.Replace(".", "_") & "_PATH")
            ' For example, the ProgID "CSI.ETABS.API.ETABSObject" reads
            ' "CSI_ETABS_API_ETABSObject_PATH". An existing file named there takes precedence over
            ' the registry.
            If s IsNot Nothing Then If System.IO.File.Exists(s) Then Return DirectCast(Me, cHelper).CreateObject(s)
            ' Obtain the path by looking through the registry
            Dim clsid As String = GetClassId(progID)
            If Not String.IsNullOrEmpty(clsid) Then
                s = GetPath(clsid)
                If Not String.IsNullOrEmpty(s) Then
                    If System.IO.File.Exists(s) Then Return DirectCast(Me, cHelper).CreateObject(s)
                End If
            End If
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    Private Function cHelper_CreateObject(ByVal fullPath As String) As cOAPI Implements cHelper.CreateObject
        Return StartAPIWrapper(fullPath)
    End Function

    Private Function cHelper_GetObject(ByVal typeName As String) As cOAPI Implements cHelper.GetObject
        ' Attach to a running process
        Try
            Dim comObj As Object = NativeMethods.GetActiveObject(typeName)
            If comObj IsNot Nothing Then
                Dim api As cOAPI = TryCast(comObj, cOAPI)
                ' An object that does not implement cOAPI is not queried and gets Double.MaxValue
                ' as its version.
                Dim apiVersion As Double = If(api IsNot Nothing, api.GetOAPIVersionNumber(), Double.MaxValue)
                Return New wOAPI(comObj, apiVersion)
            End If
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    Private Function cHelper_GetObjectProcess(ByVal typeName As String, ByVal pid As Integer) As cOAPI Implements cHelper.GetObjectProcess
        ' Attach to a running process
        Try
            ' The ROT display name is typeName and PID, for example
            ' "CSI.ETABS.API.ETABSObject:1234".
            Dim comObj As Object = NativeMethods.GetObjectFromROT(typeName & ":" & pid)
            If comObj IsNot Nothing Then
                Dim api As cOAPI = TryCast(comObj, cOAPI)
                Dim apiVersion As Double = If(api IsNot Nothing, api.GetOAPIVersionNumber(), Double.MaxValue)
                Return New wOAPI(comObj, apiVersion)
            End If
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    Private Function cHelper_GetOAPIVersionNumber() As Double Implements cHelper.GetOAPIVersionNumber
        ' A failed lookup, cached as 0, is reported to callers as -1.
        Return If(OAPIVersionNumber <> 0, OAPIVersionNumber, -1)
    End Function

    Private Function cHelper_CreateObjectHost(hostName As String, fullPath As String) As cOAPI Implements cHelper.CreateObjectHost
        ' Every host and port variant throws, so only local launch and attach work.
        Throw New NotImplementedException(m_msgRemoteAPI)
    End Function

    Private Function cHelper_CreateObjectHostPort(hostName As String, portNumber As Integer, fullPath As String) As cOAPI Implements cHelper.CreateObjectHostPort
        Throw New NotImplementedException(m_msgRemoteAPI)
    End Function

    Private Function cHelper_CreateObjectProgIDHost(hostName As String, progID As String) As cOAPI Implements cHelper.CreateObjectProgIDHost
        Throw New NotImplementedException(m_msgRemoteAPI)
    End Function

    Private Function cHelper_CreateObjectProgIDHostPort(hostName As String, portNumber As Integer, progID As String) As cOAPI Implements cHelper.CreateObjectProgIDHostPort
        Throw New NotImplementedException(m_msgRemoteAPI)
    End Function

    Private Function cHelper_GetObjectHost(hostName As String, progID As String) As cOAPI Implements cHelper.GetObjectHost
        Throw New NotImplementedException(m_msgRemoteAPI)
    End Function

    Private Function cHelper_GetObjectHostPort(hostName As String, portNumber As Integer, progID As String) As cOAPI Implements cHelper.GetObjectHostPort
        Throw New NotImplementedException(m_msgRemoteAPI)
    End Function

    ''' <summary>
    ''' True selects the window-polling launch. False selects the event-signalled launch.
    ''' </summary>
    Private Function ShellOut(fullPath As String, compatibilityMode As Boolean) As Integer
        If compatibilityMode Then
            Return ShellOutV1(fullPath)
        Else
            Return ShellOutV2(fullPath)
        End If
    End Function

    Private Function ShellOutV2(fullPath As String) As Integer
        Dim appInstanceStr As String = Guid.NewGuid().ToString
        Dim eventName As String = Guid.NewGuid().ToString
        ' The event is created before the process starts so the child can open it by the name
        ' passed on its command line. The wait ends when the child signals or when it has exited.
        Dim startUpEvent As New EventWaitHandle(False, EventResetMode.AutoReset, eventName)
        Dim p As New System.Diagnostics.Process
        With p.StartInfo
            ' Get our assembly's name (for the GACed DLL)
            Dim assemblyName As String = System.Reflection.Assembly.GetExecutingAssembly.GetName().Name
            ' Fix Https-351: Properly set the OAPI version number
            Dim versionNumber As String = DirectCast(Me, cHelper).GetOAPIVersionNumber().ToString
            ' Set up our StartInfo
            .FileName = GetCaseSensitivePath(fullPath)
            ' EnvironmentVariables only reach the child when UseShellExecute is False.
            .UseShellExecute = False
            ' The argument layout is "<instance guid>" "<event guid>" "<assembly name>" /A.
            .Arguments = """" & appInstanceStr & """ """ & eventName & """ """ & assemblyName & """ /A"
            ' Set, not added, so a value this process already has is replaced.
            .EnvironmentVariables("CSI_VERSION_API") = versionNumber
            ' The child starts in its own install folder, not the caller's.
            .WorkingDirectory = System.IO.Path.GetDirectoryName(fullPath)
        End With
        p.Start()
        While Not startUpEvent.WaitOne(100)
            If p.HasExited Then Exit While
        End While
        startUpEvent.Dispose()
        Dim pid As Integer = p.Id
        p.Dispose()
        Return pid
    End Function

    Private Function ShellOutV1(fullPath As String) As Integer
        ' Get name (without extension) of this executable
        Dim processName As String = Path.GetFileNameWithoutExtension(fullPath)
        ' Create process
        Dim p As New Process
        With p.StartInfo
            .FileName = GetCaseSensitivePath(fullPath)
            .UseShellExecute = False
            .WorkingDirectory = System.IO.Path.GetDirectoryName(fullPath)
        End With
        ' If WaitForInputIdle returns False, the PID is returned at once without waiting.
        p.Start()
        ' Wait for process to be created and enter idle condition
        If p.WaitForInputIdle() Then
            ' Wait for the application to be up and running
            While True
                ' None of these polls has a timeout. Readiness is Responding, then a main window,
                ' then a title starting with the executable name, such as "ETABS".
                p.Refresh()
                If p.Responding Then Exit While
                Thread.Sleep(100)
            End While
            While True
                p.Refresh()
                If p.MainWindowHandle <> IntPtr.Zero Then
                    While True
                        p.Refresh()
                        If p.MainWindowTitle.StartsWith(processName, StringComparison.InvariantCultureIgnoreCase) Then
                            Exit While
                        End If
                        Thread.Sleep(100)
                    End While
                    Exit While
                End If
                Thread.Sleep(100)
            End While
        End If
        Dim pid As Integer = p.Id
        p.Dispose()
        Return pid
    End Function

    Private Function StartAPIWrapper(fullPath As String) As cOAPI
        Dim quickLink As cOAPI = Nothing

        ' Make sure file exists and is accessible
        If IO.File.Exists(fullPath) Then
            Dim oapi As String = String.Empty
            Dim minVersion As IComparable = Nothing
            Dim maxVersionManaged As IComparable = Nothing
            Dim maxVersionUnmanaged As IComparable = Nothing

            Dim fullPathFilename As String = IO.Path.GetFileName(fullPath)

            ' File names match case-insensitively. An unlisted executable leaves oapi empty, and
            ' Nothing is returned.
            If String.Compare(fullPathFilename, "SAP2000.exe", True) = 0 Then
                oapi = "CSI.SAP2000.API.SapObject"
                ' SAP v21.0.0
                minVersion = Tuple.Create(21, 0, 0)
                ' SAP v24.1.0
                maxVersionManaged = Tuple.Create(24, 1, 0)
                ' SAP v26.0.0
                maxVersionUnmanaged = Tuple.Create(26, 0, 0)
            ElseIf String.Compare(fullPathFilename, "CSiBridge.exe", True) = 0 Then
                oapi = "CSI.CSiBridge.API.SapObject"
                ' CSiBridge v21.0.0
                minVersion = Tuple.Create(21, 0, 0)
                ' CSiBridge v24.1.0
                maxVersionManaged = Tuple.Create(24, 1, 0)
                ' CSiBridge v26.0.0
                maxVersionUnmanaged = Tuple.Create(26, 0, 0)
            ElseIf String.Compare(fullPathFilename, "ETABS.exe", True) = 0 Then
                oapi = "CSI.ETABS.API.ETABSObject"
                ' ETABS v18.0.0
                minVersion = Tuple.Create(18, 0, 0)
                ' ETABS v20.2.0
                maxVersionManaged = Tuple.Create(20, 2, 0)
                ' ETABS v22.0.0
                maxVersionUnmanaged = Tuple.Create(22, 0, 0)
            ElseIf String.Compare(fullPathFilename, "SAFE.exe", True) = 0 Then
                oapi = "CSI.SAFE.API.ETABSObject"
                ' SAFE v20.0.0
                minVersion = Tuple.Create(20, 0, 0)
                ' SAFE v20.3.0
                maxVersionManaged = Tuple.Create(20, 3, 0)
                ' SAFE v22.0.0
                maxVersionUnmanaged = Tuple.Create(22, 0, 0)
            End If

            If Not String.IsNullOrEmpty(oapi) Then
                Dim fileVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(fullPath)
                ' This uses the product version parts, not the file version parts, and the tuple
                ' compares element by element.
                Dim fileVersionTuple As Tuple(Of Integer, Integer, Integer) = Tuple.Create(fileVersion.ProductMajorPart, fileVersion.ProductMinorPart, fileVersion.ProductBuildPart)
                ' Below the minimum, quickLink stays Nothing and the caller gets Nothing.
                If minVersion.CompareTo(fileVersionTuple) <= 0 Then
                    Dim useAppVersionCompat As Boolean = False
                    ' Every branch that sets oapi also sets this value.
                    If maxVersionUnmanaged IsNot Nothing Then
                        ' Compatibility launch applies only while the product version is strictly
                        ' below the unmanaged maximum.
                        useAppVersionCompat = maxVersionUnmanaged.CompareTo(fileVersionTuple) > 0
                    End If
                    ' The version sets the attach route. ETABS 19.0.0 is below the managed
                    ' maximum, so it attaches by name in the ROT with compatibility on. ETABS
                    ' 21.0.0 attaches by PID with compatibility on, because it is still below 22.
                    ' ETABS 22.0.0 attaches by PID with compatibility off and goes through
                    ' ShellOutV2.
                    If maxVersionManaged.CompareTo(fileVersionTuple) <= 0 Then
                        Dim pid As Integer = ShellOut(fullPath, useAppVersionCompat)
                        quickLink = DirectCast(Me, cHelper).GetObjectProcess(oapi, pid)
                        ' Get the processId of the resultant process and use that to connect to it via the ROT.
                        If useAppVersionCompat Then
                            Dim wOAPI_obj As wOAPI = TryCast(quickLink, wOAPI)
                            If wOAPI_obj IsNot Nothing Then
                                ' The process was already launched here, so a later
                                ' ApplicationStart on the wrapper must not start it again.
                                wOAPI_obj.BypassApplicationStart = True
                            End If
                        End If
                    Else
                        Dim activeObject As Object = Nothing
                        Try
                            activeObject = NativeMethods.GetActiveObject(oapi)
                        Catch ex As Exception
                        End Try
                        If activeObject Is Nothing Then
                            ' The PID is discarded. The attach goes by name, so it gets whichever
                            ' instance the ROT returns first.
                            ShellOut(fullPath, useAppVersionCompat)
                            ' Inform the COM runtime that we're looking for an instance
                            ' that's registered in the active objects table
                            quickLink = DirectCast(Me, cHelper).GetObject(oapi)

                            If useAppVersionCompat Then
                                Dim wOAPI_obj As wOAPI = TryCast(quickLink, wOAPI)
                                If wOAPI_obj IsNot Nothing Then
                                    wOAPI_obj.BypassApplicationStart = True
                                End If

                            End If
                        Else
                            ' Revocation required. If not, a second spurious instance gets created.
                            ' A spurious instance happens when the cSapModel object is never instantiated on the SAP side (or any derivative).
                            ' This is done by design on the server side as it is a singleton.
                            ' If the singleton is stuffed in the ROT, this can cause the problem.
                            ' In DotNet Framework, this operation grabs the wrapper from the RCW cache and revokes it if found.
                            ' If not, it is a no-operation. Since in DotNet Core, a GetActive/GetObject naturally create a new wrapper.
                            ' So we need to do this from the managed side.
                            Dim result As cOAPI = TryCast(activeObject, cOAPI)
                            If result IsNot Nothing Then
                                result.UnsetAsActiveObject()
                            End If

                            ' This get the ROT object of the specified API (it assumes it gets grabbed the first time).
                            ' That is, the spurious instance also gets created and that operation also stuffs a new object in the ROT.
                            ' This make sure that the ROT object is the first one retrieved.
                            ShellOut(fullPath, useAppVersionCompat)
                            quickLink = DirectCast(Me, cHelper).GetObject(oapi)
                            If useAppVersionCompat Then
                                Dim wOAPI_obj As wOAPI = TryCast(quickLink, wOAPI)
                                If wOAPI_obj IsNot Nothing Then
                                    wOAPI_obj.BypassApplicationStart = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return quickLink
    End Function

    ''' <summary>
    ''' Returns the newest registered server path for the CLSID whose folder also contains this
    ''' assembly, or "" when there is none.
    ''' </summary>
    Private Shared Function GetPath(clsid As String) As String

        Dim dllPaths As New SortedDictionary(Of Tuple(Of Integer, Integer, Integer, Integer), String)

        Try
            ' Make a list of possible registry keys that hold the CLSID
            Dim regKeyRoot As RegistryKey
            Dim regPaths As New List(Of String)
            ' On a 64-bit OS, the 64-bit view is opened and both the Wow6432Node and native CLSID
            ' paths are scanned into the same dictionary.
            If Environment.Is64BitOperatingSystem Then
                regKeyRoot = RegistryKey.OpenBaseKey(RegistryHive.ClassesRoot, RegistryView.Registry64)
                regPaths.Add("Wow6432Node\CLSID\" & clsid)
                regPaths.Add("CLSID\" & clsid)
            Else
                regKeyRoot = RegistryKey.OpenBaseKey(RegistryHive.ClassesRoot, RegistryView.Registry32)
                regPaths.Add("CLSID\" & clsid)
            End If

            ' Make sure the registry key was opened
            If regKeyRoot IsNot Nothing Then
                Using regKeyRoot
                    ' Loop over the list of possible paths
                    For Each regPath As String In regPaths
                        ' Open the key that holds paths for the class
                        Dim regKey As RegistryKey = regKeyRoot.OpenSubKey(regPath)
                        If regKey IsNot Nothing Then
                            Using regKey
                                ' LocalServer32 is read before InProcServer32.
                                Dim regTypes As String() = {"LocalServer32", "InProcServer32"}
                                For Each regType As String In regTypes
                                    Dim regServer32 As RegistryKey = regKey.OpenSubKey(regType)
                                    If regServer32 IsNot Nothing Then
                                        Using regServer32
                                            For Each singleVersion In regServer32.GetSubKeyNames()
                                                ' Store the DLL paths and versions in a list,
                                                ' Get the newest version (sorted at the end)
                                                Dim keySingleVersion = regServer32.OpenSubKey(singleVersion)
                                                If keySingleVersion IsNot Nothing Then
                                                    Using keySingleVersion
                                                        Dim pathCodeBase As Object = keySingleVersion.GetValue("CodeBase")
                                                        ' When there is no CodeBase value, the key's default
                                                        ' value is used. A plain file path converts to an
                                                        ' identical LocalPath.
                                                        If pathCodeBase Is Nothing Then pathCodeBase = keySingleVersion.GetValue("")
                                                        If pathCodeBase IsNot Nothing Then
                                                            ' Convert the CodeBase URI to a local OS path; a value
                                                            ' that is no URI gives "", which drops the entry.
                                                            Dim codeBaseUri As System.Uri = Nothing
                                                            Dim pathDLL As String = If(System.Uri.TryCreate(CStr(pathCodeBase), UriKind.Absolute, codeBaseUri), codeBaseUri.LocalPath, "")
                                                            If IO.File.Exists(pathDLL) Then
                                                                ' Parse and record the version that the path registers for
                                                                Dim parsed As Boolean = True
                                                                ' Each subkey name is a dotted version. Missing
                                                                ' parts become 0, for example "24.1" gives
                                                                ' (24,1,0,0). A non-numeric part, or a fifth part,
                                                                ' drops the whole entry.
                                                                Dim versionParts As String() = singleVersion.Split("."c)
                                                                Dim versionPartsLength As Integer = versionParts.Length
                                                                Dim versionTuple(3) As Integer
                                                                For q As Integer = 0 To versionPartsLength - 1
                                                                    If q > 3 OrElse Not Integer.TryParse(versionParts(q), versionTuple(q)) Then
                                                                        parsed = False
                                                                    End If
                                                                Next
                                                                For q As Integer = versionPartsLength To 3
                                                                    versionTuple(q) = 0
                                                                Next
                                                                ' only add to dictionary if the version could be parsed.
                                                                If parsed Then
                                                                    Dim versionSortableTuple = Tuple.Create(-versionTuple(0), -versionTuple(1), -versionTuple(2), -versionTuple(3))
                                                                    If dllPaths.ContainsKey(versionSortableTuple) Then
                                                                        dllPaths(versionSortableTuple) = pathDLL
                                                                    Else
                                                                        dllPaths.Add(versionSortableTuple, pathDLL)
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End Using
                                                End If
                                            Next
                                        End Using
                                    End If
                                Next
                            End Using
                        End If
                    Next
                End Using
            End If

        Catch ex As Exception
        End Try

        ' Only the latest version has the complete set of classes described.
        ' Any given class could be "DuplicateIDOverride"d with the latest
        ' in a previous version, so we loop over all registered paths and find the first
        ' that looks like the latest version (based on there being a matching containing DLL).
        Dim thisDLL As String = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & ".dll"
        ' The first path, in newest-first order, whose folder also holds this assembly's DLL wins.
        For Each dllpath In dllPaths.Values
            If IO.File.Exists(Path.Combine(Path.GetDirectoryName(dllpath), thisDLL)) Then Return dllpath
        Next

        ' An empty string means nothing matched, and callers test with IsNullOrEmpty.
        Return ""

    End Function

    'Returns the CLSID of the class given the ProgID.
    Private Shared Function GetClassId(progId As String) As String

        ' The default registry view matches the bitness of the current process.
        Using regKeyRoot As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.ClassesRoot, RegistryView.Default)
            Dim regProgId As RegistryKey = regKeyRoot.OpenSubKey(progId)
            If regProgId Is Nothing Then
                Return ""
            End If
            Using regProgId
                ' The CLSID is the default value of the ProgID's CLSID subkey. A missing key or
                ' value gives "".
                Dim regCLSID As RegistryKey = regProgId.OpenSubKey("CLSID\")
                If regCLSID Is Nothing Then
                    Return ""
                End If
                Using regCLSID
                    Dim strCLSID As Object = regCLSID.GetValue(Nothing)
                    If strCLSID IsNot Nothing Then
                        Return CStr(strCLSID)
                    End If
                End Using
            End Using
        End Using

        Return ""

    End Function

    ''' <summary>
    ''' Returns the on-disk casing of the file name, or the input unchanged on any error or no
    ''' match.
    ''' </summary>
    Private Shared Function GetCaseSensitivePath(filePath As String) As String
        Dim result As String = filePath
        Try
            Dim directoryName As String = IO.Path.GetDirectoryName(filePath)
            Dim pattern As String = IO.Path.GetFileName(filePath)
            ' The file name is used as the search pattern, so the match comes back with its real
            ' casing.
            Dim actualFilename = IO.Directory.GetFiles(directoryName, pattern).FirstOrDefault
            If Not String.IsNullOrWhiteSpace(actualFilename) Then result = actualFilename
        Catch ex As Exception
        End Try

        Return result
    End Function

End Class
