Imports System.Runtime.InteropServices
''' <summary>
''' Restrainers are either Link or User Defined, as the GetNameList type codes show. Link data goes
''' through GetRestrainerLink and SetRestrainerLink, and user data through GetRestrainerUser and
''' SetRestrainerUser. GetNameList returns MyType parallel to MyName, one type per name at the same
''' index. AddNew and AddCopy return the new name through the ByRef Name.
''' </summary>
<Guid("6934819d-9441-49c3-8858-0e0eb184c7c0")> _
Public Interface cBMRestrainer
    ' Returns the number of restrainers already in the model
    <DispId(1)> Function Count() As Integer

    ' Returns the list of names in the array and the type of restrainer
    ' Upon entering the function, NumberNames has the array size; upon returning, NumberNames has the array size
    ' Type choices are:
    '   1 = Link
    '   2 = User Defined Restrainer
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String, ByRef MyType() As Integer) As Integer

    ' Deletes the specified restrainer
    <DispId(3)> Function Delete(ByVal Name As String) As Integer

    ' Changes the name of the specified restrainer
    ' Newname is the new name of the restrainer
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

    ' Adds a new Link restrainer
    ' NewName is automatically prescribed by the program.
    <DispId(5)> Function AddNew(ByRef Name As String) As Integer

    ' Adds a new copied restrainer
    ' If RestrainerName is Null, NewName is automatically prescribed by the program.
    ' RestrainerToCopy must be an existing restrainer
    ' RestrainerToCopy = "" uses the first restrainer in the list
    <DispId(6)> Function AddCopy(ByRef Name As String, ByVal RestrainerToCopy As String) As Integer

    ' Get the Link Name when defining the restrainer as a link type.  
    <DispId(7)> Function GetRestrainerLink(ByVal Name As String, ByRef LinkName As String) As Integer

    ' Add the Link to the restrainer object
    <DispId(8)> Function SetRestrainerLink(ByVal Name As String, ByVal LinkName As String) As Integer

    ''' <summary>
    ''' Returns the four values SetRestrainerUser takes, in the same order; see that method for
    ''' their meaning.
    ''' </summary>
    <DispId(9)> Function GetRestrainerUser(ByVal Name As String, ByRef Length As Double, ByRef Area As Double, ByRef E As Double, ByRef SlackLength As Double) As Integer

    ' SetRestrainerUser sets the user defined restrainer data.
    ' Length is the unbraced length of the restrainer
    ' Area is the cross sectional area of the restrainer
    ' E is the tensile modulus
    ' SlackLength is the slack length in the cable
    <DispId(10)> Function SetRestrainerUser(ByVal Name As String, ByVal Length As Double, ByVal Area As Double, ByVal E As Double, ByVal SlackLength As Double) As Integer
End Interface
