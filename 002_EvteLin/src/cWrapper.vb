Imports System.Reflection

''' <summary>
''' Base of every wrapper: holds the program's object, typed as the interface it wraps, and the API
''' version the running program reported, which the version gates judge against.
''' </summary>
Friend MustInherit Class cWrapper(Of T As Class)

    Private Shared m_ResolveHandlerAdded As Boolean = False

    Protected ReadOnly ObjInner As T
    Friend ReadOnly OAPIVersionNumberGUI As Double

    Public Sub New(objInner As Object, version As Double)
        Me.ObjInner = TryCast(objInner, T)
        Me.OAPIVersionNumberGUI = version
    End Sub

    ''' <summary>
    ''' Reads a property of the program's object; a failed read gives Nothing, as for a program
    ''' that lacks it.
    ''' </summary>
    Protected Function SafeProp(Of TResult)(getter As Func(Of T, TResult)) As TResult
        Try
            Return getter(ObjInner)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' True when the running program lacks the method. Each argument is the first API version of a
    ''' program that has the member, and 0 stands for a program that never has it, so the member is
    ''' missing when the running version is below every nonzero one.
    ''' </summary>
    Protected Function CheckVersionMethod(ParamArray minVersions() As Double) As Boolean
        Return minVersions.Where(Function(v) v > 0).All(Function(v) OAPIVersionNumberGUI < v)
    End Function

    ''' <summary>
    ''' The same rule for a property; the caller then returns Nothing.
    ''' </summary>
    Protected Function CheckVersionProperty(ParamArray minVersions() As Double) As Boolean
        Return CheckVersionMethod(minVersions)
    End Function

    ''' <summary>
    ''' Lets the program's side load this library by name when it asks for it, once per process.
    ''' </summary>
    Protected Shared Sub AddResolveEventHandler()
        If m_ResolveHandlerAdded Then Return
        m_ResolveHandlerAdded = True
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(sender As Object, args As ResolveEventArgs) As Assembly
                Dim thisAssembly As Assembly = GetType(cWrapper(Of T)).Assembly
                Return If(New AssemblyName(args.Name).Name = thisAssembly.GetName().Name, thisAssembly, Nothing)
            End Function
    End Sub

End Class
