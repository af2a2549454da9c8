Option Explicit On

Imports System.Threading

''' <summary>
''' Implements cOAPI by forwarding each call to ObjInner.
''' </summary>
Friend Class wOAPI
    Inherits cWrapper(Of cOAPI)
    Implements cOAPI

    Private m_SapModel As wSapModel
    ''' <summary>
    ''' Helper sets this after launching the process itself.
    ''' </summary>
    Friend BypassApplicationStart As Boolean = False

    Public Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
        AddResolveEventHandler()
    End Sub

    Private Function cOAPI_ApplicationExit(FileSave As Boolean) As Integer Implements cOAPI.ApplicationExit
        Return ObjInner.ApplicationExit(FileSave)
    End Function

    Private ReadOnly Property cOAPI_SapModel() As cSapModel Implements cOAPI.SapModel
        Get
            ' The SapModel wrapper is built on first access and reused afterwards.
            If Me.m_SapModel Is Nothing Then
                Me.m_SapModel = New wSapModel(SafeProp(Of cSapModel)(Function(t As cOAPI) t.SapModel), OAPIVersionNumberGUI)
            End If
            Return Me.m_SapModel
        End Get
    End Property

    Private Function cOAPI_GetOAPIVersionNumber() As Double Implements cOAPI.GetOAPIVersionNumber
        Return ObjInner.GetOAPIVersionNumber()
    End Function

    Private Function cOAPI_Hide() As Integer Implements cOAPI.Hide
        Return ObjInner.Hide()
    End Function

    Private Function cOAPI_Unhide() As Integer Implements cOAPI.Unhide
        Return ObjInner.Unhide()
    End Function

    Private Function cOAPI_Visible() As Boolean Implements cOAPI.Visible
        Return ObjInner.Visible()
    End Function

    Private Function cOAPI_SetAsActiveObject() As Integer Implements cOAPI.SetAsActiveObject
        Return ObjInner.SetAsActiveObject()
    End Function

    Private Function cOAPI_UnsetAsActiveObject() As Integer Implements cOAPI.UnsetAsActiveObject
        Return ObjInner.UnsetAsActiveObject()
    End Function

    Private Function cOAPI_InternalExec(operation As Integer) As Integer Implements cOAPI.InternalExec
        Return ObjInner.InternalExec(operation)
    End Function

    Private Function cOAPI_ApplicationStart(Optional Units As eUnits = eUnits.kip_in_F, Optional visible As Boolean = True, Optional FileName As String = "") As Integer Implements cOAPI.ApplicationStart
        Dim result As Integer
        If BypassApplicationStart Then
            ' A fixed five-second pause and a result of 0 replace the inner ApplicationStart call.
            ' Both overloads must handle the bypass the same way.
            Thread.Sleep(5000)
            result = 0
        Else
            result = ObjInner.ApplicationStart(Units, visible, FileName)
        End If
        Return result
    End Function

    Private Function cOAPI_ApplicationStart() As Integer Implements cOAPI.ApplicationStart
        Dim result As Integer
        If BypassApplicationStart Then
            Thread.Sleep(5000)
            result = 0
        Else
            result = ObjInner.ApplicationStart()
        End If
        Return result
    End Function

End Class
