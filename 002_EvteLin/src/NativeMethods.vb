Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes

''' <summary>
''' The Windows COM calls that find a running program: its active object by ProgID, or its entry in
''' the running object table by display name.
''' </summary>
Friend Class NativeMethods

    ''' <summary>
    ''' IEnumMoniker, with Next taking one moniker at a time into a plain out argument.
    ''' </summary>
    <ComImport, Guid("00000102-0000-0000-C000-000000000046"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Private Interface IEnumMonikerOne
        <PreserveSig> Function [Next](ByVal celt As Integer, <Out> ByRef moniker As IMoniker, ByVal fetched As IntPtr) As Integer
    End Interface

    <DllImport("ole32.dll", CharSet:=CharSet.Unicode, PreserveSig:=False)>
    Private Shared Sub CLSIDFromProgID(ByVal progId As String, <Out> ByRef clsid As Guid)
    End Sub

    <DllImport("oleaut32.dll", PreserveSig:=False)>
    Private Shared Sub GetActiveObject(ByRef rclsid As Guid, ByVal reserved As IntPtr, <Out, MarshalAs(UnmanagedType.IUnknown)> ByRef ppunk As Object)
    End Sub

    <DllImport("ole32.dll", PreserveSig:=False)>
    Private Shared Sub GetRunningObjectTable(ByVal reserved As Integer, <Out> ByRef prot As IRunningObjectTable)
    End Sub

    <DllImport("ole32.dll", PreserveSig:=False)>
    Private Shared Sub CreateBindCtx(ByVal reserved As Integer, <Out> ByRef ppbc As IBindCtx)
    End Sub

    ''' <summary>
    ''' The object registered as active for the ProgID's class. Throws when none is.
    ''' </summary>
    Friend Shared Function GetActiveObject(progID As String) As Object
        Dim clsid As Guid
        CLSIDFromProgID(progID, clsid)
        Dim obj As Object = Nothing
        GetActiveObject(clsid, IntPtr.Zero, obj)
        Return obj
    End Function

    ''' <summary>
    ''' The object whose moniker in the running object table has this display name, or Nothing.
    ''' </summary>
    Friend Shared Function GetObjectFromROT(displayName As String) As Object
        Dim rot As IRunningObjectTable = Nothing
        Dim monikers As IEnumMoniker = Nothing
        Dim ctx As IBindCtx = Nothing
        GetRunningObjectTable(0, rot)
        CreateBindCtx(0, ctx)
        rot.EnumRunning(monikers)
        Dim moniker As IMoniker = Nothing
        While DirectCast(monikers, IEnumMonikerOne).Next(1, moniker, IntPtr.Zero) = 0
            Dim name As String = Nothing
            moniker.GetDisplayName(ctx, Nothing, name)
            If name = displayName Then
                Dim obj As Object = Nothing
                rot.GetObject(moniker, obj)
                Return obj
            End If
        End While
        Return Nothing
    End Function

End Class
