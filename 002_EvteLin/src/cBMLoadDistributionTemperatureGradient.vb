Imports System.Runtime.InteropServices

''' <summary>
''' Each gradient carries one loading code and separate data calls per code family. Read
''' GetLoadingCode before choosing which Get...Data call to make. SetIRC62017Data takes only Name,
''' so it passes no values of its own. Every other setter mirrors its getter, with ByVal in place of
''' ByRef and the same argument order, so values read from a getter can be passed straight to its
''' setter.
''' </summary>
<Guid("f1201670-fea1-4a6c-ac38-6463fbe323ba")> _
Public Interface cBMLoadDistributionTemperatureGradient
    ' Returns the number of Bridge Object Temperature Gradient Load Distributions
    <DispId(1)> Function Count() As Integer

    ' Returns the list of Bridge Object Name in the array 
    ' Upon entering the function, NumberNames has the array size; upon returning, NumberNames has the array size
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer

    ' Deletes the specified Bridge Object Temperature Gradient Load Distribution
    <DispId(3)> Function Delete(ByVal Name As String) As Integer

    ' Changes the name of the specified Bridge Object Temperature Gradient Load Distribution
    ' Newname is the new name of the Bridge Object Temperature Gradient Load Distribution
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

    ' Adds a new Bridge Object Temperature Gradient Load Distribution
    ' NewName is automatically prescribed by the program.
    ' Preset LoadType as: 
    '   Sidl
    '   Live
    '   Temperature
    <DispId(5)> Function AddNew(ByRef Name As String) As Integer

    ' Adds a new Bridge Object Temperature Gradient Load Distribution by copying an existing one, assigning the given name, if it doesn't already exist, or modifying it if it does
    ' LoadDistributionToCopy must be:
    '   SIDL
    '   "Live"
    '   A defined Temperature Gradient Load Distribution
    ' Name is automatically prescribed by the program.
    <DispId(6)> Function AddCopy(ByRef Name As String, ByVal LoadDistributionToCopy As String) As Integer

    ' Get the Loading Code for the specified Bridge Object Temperature Gradient Load Distribution
    ' Code choices are:
    '   1 = AASHTO 2012
    '   2 = IRC 6:2014
    '   3 = IRC 6:2017
    '   4 = JTGD60 2015
    '   99 = General or User
    <DispId(7)> Function GetLoadingCode(ByVal Name As String, ByRef Code As Integer, ByRef UserType As Integer) As Integer

    ' Gets the AASHTO LRFD Data for the specified Bridge Object Temperature Gradient Load Distribution
    ' ZoneChoices are:
    '   1 = 1
    '   2 = 2
    '   3 = 3
    '   4 = 4a
    '   5 = 4b
    <DispId(8)> Function GetAASHTOData(ByVal Name As String, ByRef Zone As Integer, ByRef NegTempMultiplier As Double) As Integer

    ' Sets the AASHTO LRFD Data for the specified Bridge Object Temperature Gradient Load Distribution
    ' ZoneChoices are:
    '   1 = 1
    '   2 = 2
    '   3 = 3
    '   4 = 4a
    '   5 = 4b
    <DispId(9)> Function SetAASHTOData(ByVal Name As String, ByVal Zone As Integer, ByVal NegTempMultiplier As Double) As Integer

    ' Sets the IRC 6:2017 Data for the specified Bridge Object Temperature Gradient Load Distribution
    <DispId(10)> Function SetIRC62017Data(ByVal Name As String) As Integer

    ' Define the JTGD60 Data for the specified Bridge Object Temperature Gradient Load Distribution
    ' OverlayType choices are:
    '   1 = Asphalt
    '   2 = Air
    '   3 = General
    '   OverlayThicknessType choices are:
    '   1 = No Overlay 
    '   2 = No Overlay+70mm
    '   3 = 5cm Asphalt+70mm
    '   4 = 5-8cm Asphalt+70mm
    '   5 = 8-12cm Asphalt+70mm
    <DispId(11)> Function GetJTGD60Data(ByVal Name As String, ByRef OverlayType As Integer, ByRef AsphaltThickness As Double, ByRef NegTempMultiplier As Double, ByRef UseArchFactor As Boolean) As Integer

    ' Assign the JTGD60 Data for the specified Bridge Object Temperature Gradient Load Distribution
    ' OverlayType choices are:
    '   1 = Asphalt
    '   2 = Air
    '   3 = General
    '   OverlayThicknessType choices are:
    '   1 = No Overlay 
    '   2 = No Overlay+70mm
    '   3 = 5cm Asphalt+70mm
    '   4 = 5-8cm Asphalt+70mm
    '   5 = 8-12cm Asphalt+70mm
    <DispId(12)> Function SetJTGD60Data(ByVal Name As String, ByVal OverlayType As Integer, ByVal AsphaltThickness As Double, ByVal NegTempMultiplier As Double, ByVal UseArchFactor As Boolean) As Integer

    ''' <summary>
    ''' These are the user AASHTO values; SetUserAASHTOData takes the same eight values in the same
    ''' order.
    ''' </summary>
    <DispId(13)> Function GetUserAASHTOData(ByVal Name As String, ByRef d1 As Double, ByRef d4 As Double, ByRef T1Pos As Double, ByRef T2Pos As Double, ByRef T3Pos As Double, ByRef T1Neg As Double, ByRef T2Neg As Double, ByRef T3Neg As Double) As Integer

    ''' <summary>
    ''' Argument order matches GetUserAASHTOData, so a read result can be passed back unchanged.
    ''' </summary>
    <DispId(14)> Function SetUserAASHTOData(ByVal Name As String, ByVal d1 As Double, ByVal d4 As Double, ByVal T1Pos As Double, ByVal T2Pos As Double, ByVal T3Pos As Double, ByVal T1Neg As Double, ByVal T2Neg As Double, ByVal T3Neg As Double) As Integer

    ''' <summary>
    ''' Returns five user JTGD60 values, in the order SetUserJTGD60Data takes them.
    ''' </summary>
    <DispId(15)> Function GetUserJTGD60Data(ByVal Name As String, ByRef d1 As Double, ByRef T1Pos As Double, ByRef T2Pos As Double, ByRef T1Neg As Double, ByRef T2Neg As Double) As Integer

    ''' <summary>
    ''' Mirrors GetUserJTGD60Data field for field.
    ''' </summary>
    <DispId(16)> Function SetUserJTGD60Data(ByVal Name As String, ByVal d1 As Double, ByVal T1Pos As Double, ByVal T2Pos As Double, ByVal T1Neg As Double, ByVal T2Neg As Double) As Integer

    ''' <summary>
    ''' The count and two integer settings come back ByRef alongside the three arrays d, TPos and
    ''' TNeg.
    ''' </summary>
    <DispId(17)> Function GetUserGeneralData(ByVal Name As String, ByRef NumberDistances As Integer, ByRef DistanceThatMayVary As Integer, ByRef TempDifferencesToConsider As Integer, ByRef d() As Double, ByRef TPos() As Double, ByRef TNeg() As Double) As Integer

    ''' <summary>
    ''' NumberDistances is ByVal here, so the caller states the count. The arrays stay ByRef, so the
    ''' call may reassign them.
    ''' </summary>
    <DispId(18)> Function SetUserGeneralData(ByVal Name As String, ByVal NumberDistances As Integer, ByVal DistanceThatMayVary As Integer, ByVal TempDifferencesToConsider As Integer, ByRef d() As Double, ByRef TPos() As Double, ByRef TNeg() As Double) As Integer

End Interface
