''' <summary>
''' Unit conversions of one channel: DAC codes (LSB) to volts at the output, to keV through the
''' two-point energy calibration, and samples to microseconds. Saved inside the .dde configuration.
''' </summary>
<Serializable()>
Public Class ConversionTools
    ' Codes per half scale: the offset runs -16384 to 16384 LSB (ADCmix, ChMainCtrl) and an energy
    ' reaches 16383 LSB (DecaySelector's "KeV --> 2V" edit reads LSBToKeV(16383)).
    Const HalfScaleLSB As Double = 16384
    ' Volts at half scale into Hi-Z. The panels show an energy as LSBToV(2 * LSB) (EnergyCtrl,
    ' c_plot1) and the function generator converts with VToLSB2(v / 2), so 16384 LSB is 1 V in the
    ' 2 V ("FAST") range; the HDR range is the 10 V one (ChannelRange V2 / V10).
    Const HalfScaleV2 As Double = 1.0
    Const HalfScaleV10 As Double = 5.0
    ' The output has a 50 ohm source (WG.ADJLoadi), so a 50 ohm load halves the voltage.
    Const SourceOhm As Double = 50
    ' The sample clock is 250 MHz, 4 ns a sample (WG.freqCLK); the time axis is in us.
    Const SamplePeriodUs As Double = 0.004

    ''' <summary>Output load: 0 Hi-Z, 1 50 ohm.</summary>
    Public Impedance As Integer
    ''' <summary>The channel's output range, copied from OutputConfiguration.ChannelRange when it is sent.</summary>
    Public Range As ChannelRange
    Public Points As EnergyCalibrationPoints
    Public LSB_KeV_isValid As Boolean
    ' Compensation of each range from the calibration tool: gain, and offset in LSB.
    Public HS_ChannelCompensationGain As Double = 1
    Public HS_ChannelCompensationOffset As Double = 0
    Public HV_ChannelCompensationGain As Double = 1
    Public HV_ChannelCompensationOffset As Double = 0

    Private Function VoltsPerLSB(range As ChannelRange, load As Integer) As Double
        Dim v As Double = HalfScaleV2 / HalfScaleLSB
        If range = ChannelRange.V10 Then v = HalfScaleV10 / HalfScaleLSB
        If load = 1 Then v = v * SourceOhm / (SourceOhm + SourceOhm)
        Return v
    End Function

    Private Function Gain() As Double
        If Range = ChannelRange.V10 Then Return HV_ChannelCompensationGain
        Return HS_ChannelCompensationGain
    End Function

    Private Function Offset() As Double
        If Range = ChannelRange.V10 Then Return HV_ChannelCompensationOffset
        Return HS_ChannelCompensationOffset
    End Function

    Public Function LSBToV(lsb As Double) As Double
        Return (lsb + Offset()) * Gain() * VoltsPerLSB(Range, Impedance)
    End Function

    ' The panels show volts and keV to 4 decimals and convert them back to LSB on every change, so
    ' LSB come back as whole DAC codes: the round trip then returns the code that was typed.
    Public Function VToLSB(v As Double) As Double
        Return Math.Round(v / (Gain() * VoltsPerLSB(Range, Impedance)) - Offset())
    End Function

    ''' <summary>
    ''' The function generator's conversion: it always runs in the HDR range (ChMainCtrl locks it)
    ''' and adjusts for the load itself (WG.ADJLoadi), so neither the range nor the load applies.
    ''' </summary>
    Public Function VToLSB2(v As Double) As Double
        Return Math.Round(v / (HV_ChannelCompensationGain * VoltsPerLSB(ChannelRange.V10, 0)) - HV_ChannelCompensationOffset)
    End Function

    ''' <summary>
    ''' Whether the two calibration points make a scale: 1 keV a LSB until a calibration is applied,
    ''' and while its two points share a bin or an energy.
    ''' </summary>
    Private Function Calibrated() As Boolean
        Return LSB_KeV_isValid And Points.Point2.LSB <> Points.Point1.LSB And Points.Point2.KeV <> Points.Point1.KeV
    End Function

    Public Function LSBToKeV(lsb As Double) As Double
        If Not Calibrated() Then Return lsb
        Return Points.Point1.KeV + (lsb - Points.Point1.LSB) * (Points.Point2.KeV - Points.Point1.KeV) / (Points.Point2.LSB - Points.Point1.LSB)
    End Function

    Public Function KeVToLSB(kev As Double) As Double
        If Not Calibrated() Then Return Math.Round(kev)
        Return Math.Round(Points.Point1.LSB + (kev - Points.Point1.KeV) * (Points.Point2.LSB - Points.Point1.LSB) / (Points.Point2.KeV - Points.Point1.KeV))
    End Function

    Public Function SampleToT(sample As Double) As Double
        Return sample * SamplePeriodUs
    End Function
End Class
