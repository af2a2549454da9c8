' Adapts inner objects to a set of interfaces by wrapping each one in a class derived from
' cWrapper(Of T), where T is the same interface the class implements. A call made through the
' interface enters a private implementing method, which passes every argument unchanged to the
' same-named member of the inherited objinner and returns its Integer result as is. The wrappers
' hold no state of their own: the inner object and the version number go straight to the base
' constructor, so all data lives in the inner object. The classes differ only in which members
' they expose: numeric capacity parameters, string capacity parameters, and, in two classes,
' demand parameters with an extra name key.
Option Strict On
Option Explicit On
Option Infer Off

''' <summary>
''' Exposes an inner object through cBDRS_AA_L_07_CBoxServiceRt with four capacity members: a
''' numeric getter and setter and a string getter and setter. Each implementing method is Private,
''' so outside code can reach these members only through a reference typed as the interface, not
''' through the wrapper type.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxServiceRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxServiceRt)
    Implements cBDRS_AA_L_07_CBoxServiceRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxServiceRt.GetCapacityParam
        ' Value is ByRef and is passed on as the caller's own variable, so whatever the inner
        ' object writes into it reaches the caller. The Integer code comes back unchanged. This
        ' wrapper does not check RequestName or Item, so empty names, out-of-range items and
        ' failed lookups are handled only by the inner object.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxServiceRt.SetCapacityParam
        ' Value is ByVal here, so the inner object gets its own copy of the Double. Only the
        ' Integer code flows back, and a caller must check that code to learn whether the value
        ' was taken.
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CBoxServiceRt.GetCapacityParamString
        ' String form of the getter. Because Value is ByRef, the inner object can assign a new
        ' string to the caller's variable rather than only read the one passed in.
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CBoxServiceRt.SetCapacityParamString
        ' The string goes on exactly as given, Nothing or empty included. Whether it is accepted
        ' shows only in the returned code.
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' objInner is typed Object, so this line makes no compile-time check that it supports the
    ''' interface. Both arguments go unchanged to cWrapper, whose constructor finishes before any
    ''' member of this class can run.
    ''' </summary>
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Has the same four-member shape as the CBoxServiceRt wrapper but is bound to
''' cBDRS_AA_L_07_CBoxShearRt. Because the wrapper stores nothing, a value set through it is kept
''' only in the inner object it was built with.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxShearRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxShearRt)
    Implements cBDRS_AA_L_07_CBoxShearRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxShearRt.GetCapacityParam
        ' The request name and item index pass through as given, so their meaning and valid range
        ' are set by the inner object alone.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxShearRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' As in the other string getters, the caller's variable is passed by reference and may be
    ''' replaced by the inner object. The Integer code is the only sign of whether that happened.
    ''' </summary>
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CBoxShearRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CBoxShearRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The base constructor receives the same two arguments in the same order. Swapping them would
    ''' not compile, since a Double cannot stand in for an Object here without an explicit
    ''' conversion under Option Strict.
    ''' </summary>
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Exposes only the numeric capacity getter and setter for cBDRS_AA_L_07_CBoxFlexRt. No string
''' members are forwarded, so string parameters for this item cannot be reached through this class.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxFlexRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxFlexRt)
    Implements cBDRS_AA_L_07_CBoxFlexRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxFlexRt.GetCapacityParam
        ' If the inner object writes nothing into Value, the caller's variable keeps whatever it
        ' held before the call. The returned code, not the value itself, shows whether the lookup
        ' worked.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxFlexRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Builds the wrapper in the same way as every other class here: no extra fields, just the two
    ''' arguments handed to cWrapper.
    ''' </summary>
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_CBoxMinBarRt, with the same forwarding pattern as
''' the flexure wrapper above.
''' </summary>
Friend Class wBDRS_AA_L_07_CBoxMinBarRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CBoxMinBarRt)
    Implements cBDRS_AA_L_07_CBoxMinBarRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxMinBarRt.GetCapacityParam
        ' The lookup is forwarded unchanged; any rule tying RequestName to Item belongs to the
        ' inner object.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CBoxMinBarRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_CBox2ServiceRt. It is a separate class from the
''' CBoxServiceRt wrapper because each implements a different interface type, even though their
''' bodies are identical.
''' </summary>
Friend Class wBDRS_AA_L_07_CBox2ServiceRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CBox2ServiceRt)
    Implements cBDRS_AA_L_07_CBox2ServiceRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2ServiceRt.GetCapacityParam
        ' The numeric result is written through the ByRef parameter, and success is reported by
        ' the Integer return.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2ServiceRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CBox2ServiceRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string setter returns the inner object's code untouched, so a rejected value shows up
    ''' only in that code.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CBox2ServiceRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_CBox2ShearRt. Every call passes straight to objinner
''' with no caching, so two reads in a row may return different values if the inner object changes
''' between them.
''' </summary>
Friend Class wBDRS_AA_L_07_CBox2ShearRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CBox2ShearRt)
    Implements cBDRS_AA_L_07_CBox2ShearRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2ShearRt.GetCapacityParam
        ' Passing Value on as the caller's variable lets the inner result reach the caller with no
        ' local copy in between.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CBox2ShearRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CBox2ShearRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string setter adds nothing of its own: no trimming, no null check, no conversion.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CBox2ShearRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Exposes the full numeric and string capacity set for cBDRS_AA_L_07_CTBeamServiceRt by forwarding
''' each member to the inner object.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamServiceRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamServiceRt)
    Implements cBDRS_AA_L_07_CTBeamServiceRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamServiceRt.GetCapacityParam
        ' Like the other getters, it returns the inner status code as is and does not turn a
        ' failure code into an exception.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamServiceRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CTBeamServiceRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string value is passed ByVal, so the caller's variable stays untouched whatever the
    ''' inner object does with the text.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CTBeamServiceRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_CTBeamShear. It has the same forwarding as the
''' ShearRt classes but a separate interface, so the two cannot be swapped for each other at a call
''' site.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamShear
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamShear)
    Implements cBDRS_AA_L_07_CTBeamShear


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamShear.GetCapacityParam
        ' Reads one numeric capacity value identified by name and item. The wrapper adds no bounds
        ' check, so an out-of-range Item goes to the inner object as is.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamShear.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CTBeamShear.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' Writes a string parameter through to the inner object and returns its code.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CTBeamShear.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_CTBeamShearRt, laid out in the common order: numeric
''' getter, numeric setter, string getter, string setter.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamShearRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamShearRt)
    Implements cBDRS_AA_L_07_CTBeamShearRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamShearRt.GetCapacityParam
        ' The ByRef Value and the Integer status both come directly from the inner call.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamShearRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CTBeamShearRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string setter forwards its three arguments in the same order as the interface declares
    ''' them.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CTBeamShearRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_CTBeamFlex. Only the Double capacity pair is
''' forwarded.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamFlex
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamFlex)
    Implements cBDRS_AA_L_07_CTBeamFlex


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamFlex.GetCapacityParam
        ' The inner object fills Value through the reference it receives; the wrapper neither
        ' reads nor checks the value.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamFlex.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_CTBeamFlexRt, kept apart from the CTBeamFlex wrapper
''' because the two interface types differ.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamFlexRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamFlexRt)
    Implements cBDRS_AA_L_07_CTBeamFlexRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamFlexRt.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter hands over a copy of the Double and returns the inner object's status.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamFlexRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_CTBeamMinBarRt, with the same shape as the other
''' MinBar wrappers.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamMinBarRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamMinBarRt)
    Implements cBDRS_AA_L_07_CTBeamMinBarRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamMinBarRt.GetCapacityParam
        ' Name and item are forwarded as given; the inner object decides whether they are valid.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamMinBarRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_CTBeamStress.
''' </summary>
Friend Class wBDRS_AA_L_07_CTBeamStress
    Inherits cWrapper(Of cBDRS_AA_L_07_CTBeamStress)
    Implements cBDRS_AA_L_07_CTBeamStress


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamStress.GetCapacityParam
        ' The numeric result reaches the caller through Value; the Integer return carries the
        ' inner status.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CTBeamStress.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_CSlabServiceRt, forwarding both the numeric and the
''' string capacity pairs.
''' </summary>
Friend Class wBDRS_AA_L_07_CSlabServiceRt
    Inherits cWrapper(Of cBDRS_AA_L_07_CSlabServiceRt)
    Implements cBDRS_AA_L_07_CSlabServiceRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabServiceRt.GetCapacityParam
        ' Nothing is stored locally, so each read goes back to the inner object.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_CSlabServiceRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_CSlabServiceRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string setter forwards Value unchanged and returns the inner code.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_CSlabServiceRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_PCCompStress.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCompStress
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCompStress)
    Implements cBDRS_AA_L_07_PCCompStress


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompStress.GetCapacityParam
        ' Value is filled by the inner object through the reference passed on from the caller.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompStress.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_PCCompFlex.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCompFlex
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCompFlex)
    Implements cBDRS_AA_L_07_PCCompFlex


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompFlex.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter passes the Double by value and returns the inner object's code unchanged.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompFlex.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_PCCompPrincipal, exposing both numeric and string
''' capacity parameters.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCompPrincipal
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCompPrincipal)
    Implements cBDRS_AA_L_07_PCCompPrincipal


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompPrincipal.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompPrincipal.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The inner object may replace the caller's string through this ByRef parameter.
    ''' </summary>
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_PCCompPrincipal.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_PCCompPrincipal.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Lists both getters before the setters, unlike most wrappers here. The Implements clauses, not
''' the order of declaration, tie each method to its interface member, so this order changes nothing
''' at run time.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCompShear
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCompShear)
    Implements cBDRS_AA_L_07_PCCompShear


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompShear.GetCapacityParam
        ' Forwards the numeric lookup unchanged; any failure is reported only through the returned
        ' code.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_PCCompShear.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCompShear.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string setter forwards its arguments unchanged and returns the inner code.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_PCCompShear.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_PCCFlexRt.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCFlexRt
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCFlexRt)
    Implements cBDRS_AA_L_07_PCCFlexRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCFlexRt.GetCapacityParam
        ' The ByRef result and the Integer status both pass straight through from the inner
        ' object.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCFlexRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_PCCMinBarRt.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCMinBarRt
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCMinBarRt)
    Implements cBDRS_AA_L_07_PCCMinBarRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCMinBarRt.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter copies the Double to the inner object and returns whatever code it gives back.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCMinBarRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_PCCServiceRt, in the common getter-setter order for
''' each value type.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCServiceRt
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCServiceRt)
    Implements cBDRS_AA_L_07_PCCServiceRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCServiceRt.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCServiceRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string getter fills the caller's variable through its reference, and the Integer code
    ''' shows whether the lookup worked.
    ''' </summary>
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_PCCServiceRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_PCCServiceRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Four-member wrapper bound to cBDRS_AA_L_07_PCCShearRt. Like the PCCompShear wrapper, it declares
''' both getters first, which has no effect on binding.
''' </summary>
Friend Class wBDRS_AA_L_07_PCCShearRt
    Inherits cWrapper(Of cBDRS_AA_L_07_PCCShearRt)
    Implements cBDRS_AA_L_07_PCCShearRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_PCCShearRt.GetCapacityParam
        ' The numeric lookup is forwarded as given, and range or name errors come back only as the
        ' inner code.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function GetCapacityParamString(RequestName As String, Item As Integer, ByRef Value As String) As Integer Implements cBDRS_AA_L_07_PCCShearRt.GetCapacityParamString
        Return objinner.GetCapacityParamString(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_PCCShearRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The string setter sends Value as given and returns the inner status.
    ''' </summary>
    Private Function SetCapacityParamString(RequestName As String, Item As Integer, Value As String) As Integer Implements cBDRS_AA_L_07_PCCShearRt.SetCapacityParamString
        Return objinner.SetCapacityParamString(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SICompStr.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompStr
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompStr)
    Implements cBDRS_AA_L_07_SICompStr


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompStr.GetCapacityParam
        ' The inner object writes its result into the caller's Value through the forwarded
        ' reference.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompStr.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SICompStrRt.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompStrRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompStrRt)
    Implements cBDRS_AA_L_07_SICompStrRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompStrRt.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter forwards a copy of the Double; the caller learns the outcome only from the
    ''' returned code.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompStrRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SICompServ.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompServ
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompServ)
    Implements cBDRS_AA_L_07_SICompServ


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompServ.GetCapacityParam
        ' The lookup goes through unchanged, and the wrapper does not validate Item.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompServ.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SICompServRt.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompServRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompServRt)
    Implements cBDRS_AA_L_07_SICompServRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompServRt.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter returns the inner status unchanged.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompServRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SICompConstr.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompConstr
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompConstr)
    Implements cBDRS_AA_L_07_SICompConstr


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompConstr.GetCapacityParam
        ' Value is filled by the inner object; the wrapper only passes the reference along.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompConstr.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Adds a demand pair to the numeric capacity pair. Demand members take a DemandName as well as
''' RequestName and Item, so each demand value has three keys, while the capacity members that
''' follow take only two.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompConstNS
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompConstNS)
    Implements cBDRS_AA_L_07_SICompConstNS


    'GET and SET Functions
    Private Function GetDemandParam(RequestName As String, DemandName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompConstNS.GetDemandParam
        ' RequestName and DemandName are both String, so swapping them here would still compile
        ' while sending the wrong keys. The forwarding order must match the inner signature
        ' exactly.
        Return objinner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function SetDemandParam(RequestName As String, DemandName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompConstNS.SetDemandParam
        ' The demand setter passes DemandName in the same place as the getter and returns the
        ' inner code unchanged.
        Return objinner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompConstNS.GetCapacityParam
        ' The capacity getter in this class works exactly like the others and does not use
        ' DemandName.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompConstNS.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SICompFatig.
''' </summary>
Friend Class wBDRS_AA_L_07_SICompFatig
    Inherits cWrapper(Of cBDRS_AA_L_07_SICompFatig)
    Implements cBDRS_AA_L_07_SICompFatig


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SICompFatig.GetCapacityParam
        ' The result reaches the caller through the ByRef Value, with the inner status as the
        ' return.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SICompFatig.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SINCompStrRt.
''' </summary>
Friend Class wBDRS_AA_L_07_SINCompStrRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SINCompStrRt)
    Implements cBDRS_AA_L_07_SINCompStrRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SINCompStrRt.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter forwards a copy of the Double and returns the inner code.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SINCompStrRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SINCompServRt.
''' </summary>
Friend Class wBDRS_AA_L_07_SINCompServRt
    Inherits cWrapper(Of cBDRS_AA_L_07_SINCompServRt)
    Implements cBDRS_AA_L_07_SINCompServRt


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SINCompServRt.GetCapacityParam
        ' Name and item go through untouched; only the inner object interprets them.
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SINCompServRt.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Numeric-only wrapper bound to cBDRS_AA_L_07_SUCompConstr.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompConstr
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompConstr)
    Implements cBDRS_AA_L_07_SUCompConstr


    'GET and SET Functions
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompConstr.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The setter adds no checks; the inner object alone decides whether the value is accepted.
    ''' </summary>
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompConstr.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
''' <summary>
''' Has the same shape as the SICompConstNS wrapper (a three-key demand pair plus a two-key capacity
''' pair) but is bound to cBDRS_AA_L_07_SUCompConstNS.
''' </summary>
Friend Class wBDRS_AA_L_07_SUCompConstNS
    Inherits cWrapper(Of cBDRS_AA_L_07_SUCompConstNS)
    Implements cBDRS_AA_L_07_SUCompConstNS


    'GET and SET Functions
    Private Function GetDemandParam(RequestName As String, DemandName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompConstNS.GetDemandParam
        ' As in the other demand getter, the two String keys must stay in this order, because the
        ' compiler cannot catch a swap between them.
        Return objinner.GetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function SetDemandParam(RequestName As String, DemandName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompConstNS.SetDemandParam
        ' The demand setter sends all three keys and the value to the inner object and returns its
        ' code.
        Return objinner.SetDemandParam(RequestName, DemandName, Item, Value)
    End Function
    Private Function GetCapacityParam(RequestName As String, Item As Integer, ByRef Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompConstNS.GetCapacityParam
        Return objinner.GetCapacityParam(RequestName, Item, Value)
    End Function
    Private Function SetCapacityParam(RequestName As String, Item As Integer, Value As Double) As Integer Implements cBDRS_AA_L_07_SUCompConstNS.SetCapacityParam
        Return objinner.SetCapacityParam(RequestName, Item, Value)
    End Function
    ''' <summary>
    ''' The last wrapper is built like every other one here, handing the inner object and the
    ''' version to cWrapper with no setup of its own.
    ''' </summary>
    Sub New(objInner As Object, version As Double)
        MyBase.New(objInner, version)
    End Sub

End Class
