' Gathers the point, line, area and temperature gradient load distribution interfaces under one
' COM interface, each reached through its own read-only property.
Imports System.Runtime.InteropServices

<Guid("f0fa6d1c-d696-47dc-8b30-442736830db1")>
Public Interface cBMLoadDistribution
    <DispId(1)>
    ReadOnly Property Point() As cBMLoadDistributionPoint

    <DispId(2)>
    ReadOnly Property Line() As cBMLoadDistributionLine

    <DispId(3)>
    ReadOnly Property Area() As cBMLoadDistributionArea

    <DispId(4)>
    ReadOnly Property TemperatureGradient() As cBMLoadDistributionTemperatureGradient

End Interface
