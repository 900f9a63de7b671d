Public Class ConversionToolsTests

    <Fact>
    Public Sub VoltsFollowRangeLoadAndCompensation()
        Dim c As New ConversionTools()
        ' 2 V range into Hi-Z: half scale is 1 V, so an energy of 16383 LSB shows as 2 V.
        Assert.Equal(1.0, c.LSBToV(16384), 6)
        Assert.Equal(2.0, c.LSBToV(2 * 16383), 3)
        c.Range = ChannelRange.V10
        Assert.Equal(5.0, c.LSBToV(16384), 6)
        c.Impedance = 1
        Assert.Equal(2.5, c.LSBToV(16384), 6)
        c.HV_ChannelCompensationGain = 0.9
        c.HV_ChannelCompensationOffset = -200
        Assert.Equal((1000 - 200) * 0.9 * 2.5 / 16384, c.LSBToV(1000), 9)
        Assert.Equal(1000, c.VToLSB(c.LSBToV(1000)), 6)
        ' The 2 V range keeps its own compensation.
        c.Range = ChannelRange.V2
        Assert.Equal(0.5, c.LSBToV(16384), 6)
    End Sub

    <Fact>
    Public Sub GeneratorConversionIgnoresLoadAndRange()
        Dim c As New ConversionTools()
        c.Impedance = 1
        Assert.Equal(16384, c.VToLSB2(5.0), 6)
    End Sub

    <Fact>
    Public Sub KeVThroughTheTwoCalibrationPoints()
        Dim c As New ConversionTools()
        Assert.Equal(3000, c.LSBToKeV(3000), 6)
        c.Points.Point1.LSB = 1000 : c.Points.Point1.KeV = 100
        c.Points.Point2.LSB = 5000 : c.Points.Point2.KeV = 662
        c.LSB_KeV_isValid = True
        Assert.Equal(381, c.LSBToKeV(3000), 6)
        Assert.Equal(3000, c.KeVToLSB(381), 6)
        ' Two points in one bin make no scale: both ways fall back to 1 keV a LSB.
        c.Points.Point2.LSB = 1000
        Assert.Equal({3000.0, 4000.0}, {c.LSBToKeV(3000), c.KeVToLSB(4000)})
        Assert.Equal(1.0, c.SampleToT(250), 9)
    End Sub
End Class
