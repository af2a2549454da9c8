Imports System.Runtime.InteropServices
''' <summary>
''' cBMSpliceAssign refers to these splices by name through SpliceProperty, so a splice must be
''' defined here before it is assigned. GetSplice and SetSplice carry the same four values in the
''' same order. The top pair and the bottom pair are independent arguments, so one pair can be
''' changed while the other is passed back as read. AddNew and AddCopy return the program-chosen
''' name through the ByRef Name.
''' </summary>
<Guid("9060fd92-7cc9-4187-a7ca-ee1d6414e78d")> _
Public Interface cBMSplice
    ' Returns the number of Bridge Object Splice defined in the model
    <DispId(1)> Function Count() As Integer

    ' Returns the list of Bridge Object Splice in the array and the array size
    ' Upon entering the function, NumberNames has the array size; upon returning, NumberNames has the array size
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer

    ' Deletes the specified Bridge Object Splice
    <DispId(3)> Function Delete(ByVal Name As String) As Integer

    ' Changes the name of the specified Bridge Object Splice
    ' Newname is the new name of the Bridge Object Splice
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

    ' Adds a new Bridge Object Splice
    ' NewName is automatically prescribed by the program.
    <DispId(5)> Function AddNew(ByRef Name As String) As Integer

    ' Adds a new Bridge Object Splice by copying an existing one
    ' NewName is automatically prescribed by the program.
    ' SpliceToCopy must be an existing Splice name
    ' SpliceToCopy = "" uses the first Splice name in the list
    <DispId(6)> Function AddCopy(ByRef Name As String, ByVal SpliceToCopy As String) As Integer

    ' Retrieves the Bridge Object Splice data
    ' TopAreaRatio is the ratio between the top slab deck area and girder area.
    ' TopSpliceLength is the length of splice that may be used to define the top slab.
    ' BottomAreaRatio is the ratio between the bottom slab area and girder area.
    ' BottomSpliceLength is the length of splice that may be used to define the bottom slab.
    <DispId(7)> Function GetSplice(ByVal Name As String, ByRef TopAreaRatio As Double, ByRef TopSpliceLength As Double, ByRef BottomAreaRatio As Double, ByRef BottomSpliceLength As Double) As Integer

    ' Sets the Bridge Object Splice data
    ' TopAreaRatio is the ratio between the top slab deck area and girder area.
    ' TopSpliceLength is the length of splice that may be used to define the top slab.
    ' BottomAreaRatio is the ratio between the bottom slab area and girder area.
    ' BottomSpliceLength is the length of splice that may be used to define the bottom slab.
    <DispId(8)> Function SetSplice(ByVal Name As String, ByVal TopAreaRatio As Double, ByVal TopSpliceLength As Double, ByVal BottomAreaRatio As Double, ByVal BottomSpliceLength As Double) As Integer

End Interface
