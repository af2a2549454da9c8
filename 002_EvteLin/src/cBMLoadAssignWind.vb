Imports System.Runtime.InteropServices

''' <summary>
''' This interface holds one record per Stage. Only the two pattern lists are arrays, each with its
''' own count. The chord direction, from and to settings and Bearing are single values shared by
''' every pattern in both lists.
''' </summary>
<Guid("70f069eb-f3d0-4f64-813f-ff60ff581bdd")>
Public Interface cBMLoadAssignWind
    ' Name: Name of an existing Stage
    <DispId(1)>
    Function GetAssigns(ByVal Name As String, ByRef NumberWindPatterns As Integer, ByRef WindPattern() As String, ByRef NumberWindLLPatterns As Integer, ByRef WindLLPattern() As String, ByRef ChordDirectionType As Integer, ByRef FromBridgeObject As String, ByRef FromLocation As Integer, ByRef ToBridgeObject As String, ByRef ToLocation As Integer, ByRef Bearing As String) As Integer

    ' Name: Name of an existing Stage
    ' ChordDirectionType choices are:
    '   1 = perpendicular to roadway
    '   2 = perpendicular to alignment
    '   3 = perpendicular to each curved girder
    ' FromLocation and ToLocation choices are:
    '   0 = Top
    '   1 = Centroid
    '   2 = Bottom
    '   3 = Pier Levels per Bent
    <DispId(2)>
    Function SetAssigns(ByVal Name As String, ByVal NumberWindPatterns As Integer, ByRef WindPattern() As String, ByVal NumberWindLLPatterns As Integer, ByRef WindLLPattern() As String, ByVal ChordDirectionType As Integer, ByVal FromBridgeObject As String, ByVal FromLocation As Integer, ByVal ToBridgeObject As String, ByVal ToLocation As Integer, ByVal Bearing As String) As Integer

End Interface
