Imports System.Runtime.InteropServices

''' <summary>
''' Layers are passed as four parallel arrays, with one entry per layer at the same index, in
''' top-to-bottom order, so the first entry is the top layer. The half-space is described by the
''' separate IncludeHalfSpace and HalfSpaceMaterial values, not by an extra array entry.
''' NumberLayers is ByRef on GetSoilProfile, where the call reports it, and ByVal on SetSoilProfile,
''' where the caller states it. AddNew and AddCopy return the program-chosen name through the ByRef
''' Name.
''' </summary>
<Guid("90921705-3fa1-423a-9f62-307f7fd519c1")> _
Public Interface cBMSoilProfile
    ' Returns the number of Bridge Object soil profile defined in the model
    <DispId(1)> Function Count() As Integer

    ' Returns the list of Bridge Object soil profiles in the array and the array size
    ' Upon entering the function, NumberNames has the array size; upon returning, NumberNames has the array size
    <DispId(2)> Function GetNameList(ByRef NumberNames As Integer, ByRef MyName() As String) As Integer

    ' Deletes the specified Bridge Object soil profile
    <DispId(3)> Function Delete(ByVal Name As String) As Integer

    ' Changes the name of the specified Bridge Object soil profile
    ' Newname is the new name of the Bridge Object soil profile
    <DispId(4)> Function ChangeName(ByVal Name As String, ByVal Newname As String) As Integer

    ' Adds a new Bridge Object soil profile
    ' NewName is automatically prescribed by the program.
    <DispId(5)> Function AddNew(ByRef Name As String) As Integer

    ' Adds a new Bridge Object soil profile by copying an existing one.
    ' NewName is automatically prescribed by the program.
    ' SoilProfileToCopy must be an existing soil profile name
    ' SoilProfileToCopy = "" uses the first soil profile name in the list
    <DispId(6)> Function AddCopy(ByRef Name As String, ByVal SoilProfileToCopy As String) As Integer

    ' Retrieves the Bridge Object soil profile data
    ' NumberLayers defines the array size
    ' The soil profiles are ordered from the top to the bottom
    ' LayerColor choices are:
    '   The RGB or  BGR color to represent the color of soil profile.
    ' Notes is the text that describes the soil profile parameters
    <DispId(7)> Function GetSoilProfile(ByVal Name As String, ByRef NumberLayers As Integer, ByRef LayerName() As String, ByRef LayerMaterial() As String, ByRef LayerThickness() As Double, ByRef LayerColor() As Integer, ByRef IncludeHalfSpace As Boolean, ByRef HalfSpaceMaterial As String, ByRef Notes As String) As Integer

    ' Set the Bridge Object soil profile data
    ' LayerColor choices are:
    '   The RGB or  BGR color to represent the color of soil profile.
    ' Notes is the text that describes the soil profile parameters
    <DispId(8)> Function SetSoilProfile(ByVal Name As String, ByVal NumberLayers As Integer, ByRef LayerName() As String, ByRef LayerMaterial() As String, ByRef LayerThickness() As Double, ByRef LayerColor() As Integer, ByVal IncludeHalfSpace As Boolean, ByVal HalfSpaceMaterial As String, ByVal Notes As String) As Integer

    ' Gets the GUID for the Bridge Object soil profile specified.
    <DispId(9)> Function GetGUID(ByVal Name As String, ByRef GUID As String) As Integer
End Interface
