Imports System.Runtime.InteropServices

''' <summary>
''' What a caller uses to start the analysis program or attach to a running one. Helper implements it.
''' </summary>
<Guid("A0F3E1C2-5B7D-4E69-9C1A-3D2B8F4E6A17"), ComVisible(True)>
Public Interface cHelper
    ''' <summary>
    ''' Returns the program as a cOAPI. The ProgID forms below take a registered ProgID in place of
    ''' fullPath.
    ''' </summary>
    <DispId(1)> Function CreateObject(ByVal fullPath As String) As cOAPI
    <DispId(2)> Function CreateObjectProgID(ByVal progID As String) As cOAPI
    <DispId(3)> Function GetObject(ByVal typeName As String) As cOAPI
    ''' <summary>
    ''' Same as GetObject, but the running instance is picked by its process ID, pid.
    ''' </summary>
    <DispId(4)> Function GetObjectProcess(ByVal typeName As String, ByVal pid As Integer) As cOAPI
    <DispId(5)> Function GetOAPIVersionNumber() As Double
    ''' <summary>
    ''' The Host forms reach a program on hostName, and the HostPort forms add an explicit
    ''' portNumber.
    ''' </summary>
    <DispId(6)> Function CreateObjectHost(ByVal hostName As String, ByVal fullPath As String) As cOAPI
    <DispId(7)> Function CreateObjectHostPort(ByVal hostName As String, ByVal portNumber As Integer, ByVal fullPath As String) As cOAPI
    <DispId(8)> Function CreateObjectProgIDHost(ByVal hostName As String, ByVal progID As String) As cOAPI
    <DispId(9)> Function CreateObjectProgIDHostPort(ByVal hostName As String, ByVal portNumber As Integer, ByVal progID As String) As cOAPI
    ''' <summary>
    ''' Attaches by progID to a program on hostName rather than starting one, as
    ''' CreateObjectProgIDHost does.
    ''' </summary>
    <DispId(10)> Function GetObjectHost(ByVal hostName As String, ByVal progID As String) As cOAPI
    <DispId(11)> Function GetObjectHostPort(ByVal hostName As String, ByVal portNumber As Integer, ByVal progID As String) As cOAPI
End Interface
