Imports System.Runtime.InteropServices

''' <summary>
''' Loads are addressed by Stage, span and load pattern together. DeleteLoad takes all three, while
''' DeleteAllLoads takes no pattern and so acts on every pattern of that span. GetOneLoad and
''' SetOneLoad carry the same fields as one index of the GetAssigns and SetAssigns arrays, in the
''' same order. DeleteLoad and DeleteAllLoads take SpanName and LoadPat ByRef, so the call may
''' overwrite the caller's variables; pass copies if the originals must survive.
''' </summary>
<Guid("a3083563-6efd-4bbd-be1f-8e5759e57bea")>
Public Interface cBMLoadAssignTemperature
    ' Name: Name of an existing Stage
    ' SpanName() is an array that must be dimensioned 
    ' the total number of bridge spans.  A list full of all the bridge 
    ' Spans in the model is returned.
    ' LoadPat() is an array that must be dimensioned the same as the number
    ' of defined temperature load patterns in the model.
    '    NumberLoads = number of spans included in list. 
    <DispId(1)>
    Function GetLoadList(ByVal Name As String, ByRef NumberLoads As Integer, ByRef SpanName() As String, ByRef LoadPat() As String) As Integer

    ' Name: Name of an existing Stage
    ' Each array has NumberLoads elements
    ' Temperature Option choices are:
    '   1 = Uniform Change
    '   2 = Temperature -vary along length
    '   3 = Temperature Gradient
    <DispId(2)>
    Function GetAssigns(ByVal Name As String, ByRef NumberLoads As Integer, ByRef SpanName() As String, ByRef LoadPat() As String, ByRef TemperatureOption() As Integer, ByRef UniformTempChange() As Double, ByRef TempGradientName() As String, ByRef GradientType() As Integer) As Integer

    ' Name: Name of an existing Stage
    ' NumberLoads defines the array size
    ' Each array has NumberLoads elements
    ' Temperature Option choices are:
    '   1 = Uniform Change
    '   2 = Temperature -vary along length
    '   3 = Temperature Gradient
    <DispId(3)>
    Function SetAssigns(ByVal Name As String, ByVal NumberLoads As Integer, ByRef SpanName() As String, ByRef LoadPat() As String, ByRef TemperatureOption() As Integer, ByRef UniformTempChange() As Double, ByRef TempGradientName() As String, ByRef GradientType() As Integer) As Integer

    ' Name: Name of an existing Stage
    ' SpanName is a bridge span name
    ' LoadPat is a temperature load pattern
    <DispId(4)>
    Function DeleteLoad(ByVal Name As String, ByRef SpanName As String, ByRef LoadPat As String) As Integer

    ' Name: Name of an existing Stage
    ' SpanName is a bridge span name
    <DispId(5)>
    Function DeleteAllLoads(ByVal Name As String, ByRef SpanName As String) As Integer

    ' Name: Name of an existing Stage
    ' LoadPat is a temperature load pattern
    ' SpanName is a bridge span name
    ' To obtain a general temperature load with uniform change specify
    '   GradientTemp = “UserUniformChange”
    '   GradientType = “ComponentBasedUniformChange” 
    <DispId(6)>
    Function GetOneLoad(ByVal Name As String, ByVal SpanName As String, ByVal LoadPat As String, ByRef TemperatureOption As Integer, ByRef UniformTempChange As Double, ByRef TempGradientName As String, ByRef GradientType As Integer) As Integer

    ' Name: Name of an existing Stage
    ' LoadPat is a temperature load pattern
    ' SpanName is a bridge span name
    ' To specify a generaltemperature load with uniform change specify
    '   Temperature Option = 1
    '   TempGradient = “UserUniformChange”
    '   GradientType = “ComponentBasedUniformChange” 
    <DispId(7)>
    Function SetOneLoad(ByVal Name As String, ByVal SpanName As String, ByVal LoadPat As String, ByVal TemperatureOption As Integer, ByVal UniformTempChange As Double, ByVal TempGradientName As String, ByVal GradientType As Integer) As Integer

End Interface
