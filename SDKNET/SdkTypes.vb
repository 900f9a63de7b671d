' Defines the instrument data model: a global configuration for calibration and digital pins, a
' per-channel configuration built from nested output, energy, time, shape, baseline, noise,
' random-generator and waveform records, MCA records, spectrum and shape file descriptors, and USB
' enumeration records. There are no methods; values move only by assignment. Every type is a
' structure, so assignment copies fields, yet array and List fields are references and stay shared
' between copies. Array fields are Nothing in a new value and must be allocated before indexing.
Imports System.Drawing
Imports System.Runtime.InteropServices

''' <summary>
''' Versions are kept as text, so a string comparison puts "1.10" before "1.9"; parse them before
''' ordering numerically.
''' </summary>
<Serializable()>
Public Structure HWVersion
    Dim FPGABootloadVersion As System.String
    Dim FPGAFirmwareVersion As System.String
    Dim uCBootloadVersion As System.String
    Dim uCFirmwareVersion As System.String
    Dim release As HardwareRelease
End Structure
''' <summary>
''' The models take 0 to 4 implicitly, so inserting one renumbers later models; UNDEF (-1) and DEMO
''' (-2) are fixed and unaffected.
''' </summary>
<Serializable()>
Public Enum InstrumentVersion
    DT4800
    DT5800S
    DT5800D
    DT5850S
    DT5850D
    UNDEF = -1
    DEMO = -2
End Enum

<Serializable()>
Public Enum WGFUNC
    SIN
    SQUARE
    RAMP
    SAW
    PULSE
    SINC
    NOISE
    DC
End Enum
<Serializable()>
Public Enum HardwareRelease
    A
    B
    C
    D
End Enum

<Serializable()>
Public Enum ConnectionMode
    USB2
    USB3
    Ethernet
    Invalid = -1
End Enum

<Serializable()>
Public Enum ActivationStatus
    Grace
    Actived
    Expired
    Demo
End Enum
''' <summary>
''' The type fixes no pin count, so DinPin and DoutPin have whatever length they were allocated
''' with.
''' </summary>
<Serializable()>
Public Structure GlobalConfiguration
    Dim EnergyCalibrationPoints As EnergyCalibrationPoints
    Dim DinPin() As DinPin
    Dim DoutPin() As DoutPin
End Structure

''' <summary>
''' isValid is False in a default value, where both points are all zeros; check it before using the
''' points.
''' </summary>
<Serializable()>
Public Structure EnergyCalibrationPoints
    Dim Point1 As EnergyTriple
    Dim Point2 As EnergyTriple
    Dim isValid As Boolean
End Structure

<Serializable()>
Public Structure EnergyTriple
    Dim LSB As Integer
    Dim V As Double
    Dim KeV As Double
End Structure
<Serializable()>
Public Structure DinPin
    Dim DinMode As DinModes
End Structure
<Serializable()>
Public Enum DinModes
    Disabled = 0
    TriggerGATE1
    TriggerGATE2
    OutputVETO1
    OutputVETO2
    Trigger1
    Trigger2
    RunStop
    StepOver
    ResetLFSR
    BaselineReset
End Enum

<Serializable()>
Public Structure DoutPin
    Dim DoutMode As DoutModes
    Dim PulseLen As Integer
    Dim Delay As Integer
End Structure
''' <summary>
''' Disabled is 0 and each _0 form is odd with its _1 form the next even value: Run_0 is 1, Run_1 2,
''' up to Saturation_0 9 and Saturation_1 10.
''' </summary>
<Serializable()>
Public Enum DoutModes
    Disabled
    Run_0
    Run_1
    AcceptedTrigger_0
    AcceptedTrigger_1
    Trigger_0
    Trigger_1
    Busy_0
    Busy_1
    Saturation_0
    Saturation_1
End Enum

''' <summary>
''' Copying this value copies nested structures field by field, but arrays such as loaded sequence
''' data, the custom shape list and waveform data stay shared with the source.
''' </summary>
<Serializable()>
Public Structure ChannelConfiguration
    Dim Enable As Boolean
    Dim ReducedChannel As Boolean
    Dim ChannelMode As ChannelMode
    Dim OutputConfiguration As OutputConfiguration
    Dim EnergyConfiguration As EnergyConfiguration
    Dim TimeConfiguration As TimeConfiguration
    Dim ShapeConfiguration As ShapeConfiguration
    Dim BaselineConfiguration As BaselineConfiguration
    Dim NoiseConfiguration As NoiseConfiguration
    Dim RandomGeneratorConfiguration As RandomGeneratorConfiguration
    Dim Conversions As ConversionTools
    Dim PHYID As Integer
    Dim ChannelDisplayStatus As DisplayStatus
    Dim Debug As DebugControl
    Dim AWGParams As WaveFormGenerator
    Dim TransientResetConfig As TRconfig
End Structure

''' <summary>
''' Spectra and Traces are Nothing until allocated; each element pairs an array with a length field
''' that must be updated alongside it.
''' </summary>
<Serializable()>
Public Structure ChannelMCA
    Dim EnableMixA As Boolean
    Dim EnableMixB As Boolean
    Dim Decimator As Integer
    Dim Invert As Boolean
    Dim Gain As Double
    Dim Offset As Integer
    Dim InputDynamic As Integer
    Dim InputImpedance As Integer
    Dim Spectra() As MCASpectrum
    Dim SelectedSpectrum As Integer
    Dim Traces() As MCATrace
    Dim Trigger As MCATrigger
    Dim Filter As MCAFilter
    Dim MonitorCfg As MCAMonitor
    Dim RunControl As MCALimitsAndStatus
End Structure

<Serializable()>
Public Structure MCASpectrum
    Dim SpectrumLength As Integer
    Dim Spectrum() As Double
End Structure

<Serializable()>
Public Structure MCATrace
    Dim TraceLength As Integer
    Dim Points() As Integer
End Structure

<Serializable()>
Public Structure MCATrigger
    Dim TriggerLevel As Double
    Dim TriggerRiseTime As Double
    Dim TriggerHoldoff As Double
End Structure

<Serializable()>
Public Structure MCAFilter
    Dim ExpTau As Double
    Dim TrapRiseTime As Double
    Dim TrapFlatTop As Double
    Dim TrapFlatTopDelay As Double
    Dim TrapGain As Double
    Dim TrapBaselineMean As Double
    Dim PeakingMean As Double
    Dim BaselineHold As Double
    Dim PeakHoldoff As Double
End Structure

<Serializable()>
Public Structure MCAMonitor
    Dim Trace() As TraceCfg
    Dim TriggerSelect As Integer
    Dim Length As Integer
    Dim Delay As Integer
    Dim TriggerVal As Integer
End Structure

<Serializable()>
Public Structure MCALimitsAndStatus
    Dim Emin As Integer
    Dim Emax As Integer
    Dim ELimit As Integer
    Dim ELimitVal As Double
    Dim Run_NStop As Integer
End Structure

''' <summary>
''' LFSRSource, TargetMode and TargetCount are UInt32, holding 0 to 4294967295 with no negative
''' values; Status embeds a StatusS snapshot by value.
''' </summary>
<Serializable()>
Public Structure DebugControl
    Dim RunPause As Boolean
    Dim LFSRRunPause As Boolean
    Dim LFSRSource As System.UInt32
    Dim TargetMode As System.UInt32
    Dim TargetCount As System.UInt32
    Dim TargetTime As Double
    Dim Status As StatusS
 End Structure
<Serializable()>
Public Enum ChannelMode
    Pulser
    AWG
End Enum

<Serializable()>
Public Enum ChannelRange
    V2
    V10
End Enum

<Serializable()>
Public Enum AVGMODE
    DC
    FILE
    WG
End Enum
''' <summary>
''' Each inverse sits three above its forward conversion: LSBtoVOLT 1 and VOLTtoLSB 4, LSBtoKEV 2
''' and KEVtoLSB 5, SAMPLEtoTIME 3 and TIMEtoSAMPLE 6; NONE is 0.
''' </summary>
<Serializable()>
Public Enum ConversionMode
    NONE
    LSBtoVOLT
    LSBtoKEV
    SAMPLEtoTIME
    VOLTtoLSB
    KEVtoLSB
    TIMEtoSAMPLE
End Enum

<Serializable()>
Public Structure OutputConfiguration
    Dim ChannelRange As ChannelRange
    Dim FilterAA As Boolean
    Dim FilterOut As Boolean
    Dim PreamplifierMode As PreamplifierMode
    Dim Gain As Double
    Dim Offset As Double
    Dim Invert As Boolean
    Dim SpectrumResolution As Integer
    Dim SpectrumQuantization As SpectrumQuantization
End Structure

''' <summary>
''' Holds the source file descriptors and, separately, the data already loaded in LoadedSpectrum and
''' LoadedSequence; changing a file field alone leaves the loaded data as it was.
''' </summary>
<Serializable()>
Public Structure EnergyConfiguration
    Dim EnergyMode As EnergyMode
    Dim Energy As Double
    Dim EnergySpectrumFile As System.String
    Dim EnergySequenceFile As SequenceFile
    Dim LoadedSpectrum As Spectrum
    Dim LoadedSequence As Sequence
End Structure

''' <summary>
''' TimeMode is declared as EnergyMode, so it holds Fixed, Spectrum or Sequence (0, 1, 2); the
''' TimeMode enum below gives Costant, Poisson and Sequence the same numbers.
''' </summary>
<Serializable()>
Public Structure TimeConfiguration
    Dim TimeMode As EnergyMode
    Dim Rate As Double
    Dim TimeSequenceFile As SequenceFile
    Dim PileupLimit As Integer
    Dim PileupLimitMax As Integer
    Dim DeadtimeMode As DeadtimeMode
    Dim Deatime As Double
    Dim LoadedSequence As Sequence
End Structure

''' <summary>
''' limitMAx and scale are UInt32 and cannot hold negative values, while offset is a signed Integer.
''' </summary>
<Serializable()>
Public Structure TRconfig
    Dim limitMAx As UInt32
    Dim scale As UInt32
    Dim riseTime As Double
    Dim offset As Integer
End Structure

''' <summary>
''' CustomShape is an array of shape records, each with its own points, length and Probability;
''' loadedShape holds a single shape's data apart from it.
''' </summary>
<Serializable()>
Public Structure ShapeConfiguration
    Dim ShapeMode As ShapeMode
    Dim RiseTime As Double
    Dim FallTime As Double
    Dim CustomShape As CustomShape()
    Dim loadedShape As Shape
    Dim ShapeInterpolator As ShapeInterpolator
End Structure

''' <summary>
''' BaselineNodes and BaselineKeyNodes share one type, each wrapping its own BaselineNode array that
''' is Nothing until allocated.
''' </summary>
<Serializable()>
Public Structure BaselineConfiguration
    Dim BaselineDriftMode As BaselineDriftMode
    Dim DriftLimits As Limits
    Dim BaselineNodes As BaselineNodes
    Dim BaselineKeyNodes As BaselineNodes
    Dim FastInterpolator As Integer
    Dim SlowInterpolator As Integer
End Structure

''' <summary>
''' Each edge value sits beside its own enable flag, so a nonzero value is kept even while its flag
''' is False.
''' </summary>
<Serializable()>
Public Structure ShapeInterpolator
    Dim RisingEdgeEnable As Boolean
    Dim RisingEdgeValue As Integer
    Dim FallingEdgeEnable As Boolean
    Dim FallingEdgeValue As Integer
    Dim CornerIndex As Integer
End Structure

''' <summary>
''' Five noise sources share the NoiseElement layout, each with an Enable flag, an Amplitude and two
''' generic parameters; interference uses its own record with distributions, a period and a file.
''' </summary>
<Serializable()>
Public Structure NoiseConfiguration
    Dim WhiteNoise As NoiseElement
    Dim RandomNoise As NoiseElement
    Dim FlikerNoise As NoiseElement
    Dim RandomWalk As NoiseElement
    Dim ShotNoise As NoiseElement
    Dim Interference As Interference
End Structure

<Serializable()>
Public Structure NoiseElement
    Dim Enable As Boolean
    Dim Amplitude As Double
    Dim param1 As Double
    Dim param2 As Double
End Structure

<Serializable()>
Public Structure Interference
    Dim Enable As Boolean
    Dim TimeDistribution As InterferenceDistribution
    Dim AmplitudeDistribution As InterferenceDistribution
    Dim TimePeriod As Double
    Dim InterfereceFile As SequenceFile
    Dim LoadedInterference As Sequence
End Structure

<Serializable()>
Public Enum InterferenceDistribution
    Costant = 0
    Random
End Enum

''' <summary>
''' Data is an Int32 array with DataLen beside it and DataLenOriginal kept separately, so resizing
''' Data means updating the lengths by hand.
''' </summary>
<Serializable()>
Public Structure WaveFormGenerator
    Dim AVG_MODE As AVGMODE
    Dim Enabled As Boolean
    Dim ClockPerStep As Integer
    Dim Gain As Double
    Dim Func As WGFUNC
    Dim Amplitude As Double
    Dim Offset As Double
    Dim Freq As Double
    Dim Phase As Double
    Dim Simmetry As Double
    Dim Rising As Double
    Dim Falling As Double
    Dim DC As Double
    Dim load As Double
    Dim ARS As Integer

    Dim Data() As Int32
    Dim DataLen As Integer

    Dim DataLenOriginal As Integer

    Dim SeqFile As SequenceFile
End Structure

''' <summary>
''' Each element carries its seed as a String, so turning it into a number is up to the code that
''' reads it; GlobalRNGEnable sits beside the per-element Enable flags.
''' </summary>
<Serializable()>
Public Structure RandomGeneratorConfiguration
    Dim GlobalRNGEnable As Boolean
    Dim RNGEnergy As RandomGeneratorElement
    Dim RNGTime As RandomGeneratorElement
    Dim RNGMultishape As RandomGeneratorElement
    Dim RNGNoise As RandomGeneratorElement
    Dim RNGFliker As RandomGeneratorElement
End Structure

<Serializable()>
Public Structure RandomGeneratorElement
    Dim Enable As Boolean
    Dim Seed As String
End Structure

''' <summary>
''' Keeps the delay both as DelayCoarse and DelayFine integers and as DelayUs in Double; nothing
''' here keeps the two forms in step.
''' </summary>
<Serializable()>
Public Structure CorrelationConfiguration
    Dim CorrelationMode As CorrelationMode
    Dim FineStep As Double
    Dim LargeStep As Double
    Dim DelayCoarse As Integer
    Dim DelayFine As Integer
    Dim DelayUs As Double
    Dim Sweep As Sweep
    Dim CorrelatedChannel As RandomGeneratorConfiguration
    Dim TemperatureControl As TemperatureControl
    Dim CorrelatedID As Integer
End Structure

''' <summary>
''' Mixes numeric fields with preformatted strings such as time_str and energy_str; this type does
''' not derive the strings from the numbers.
''' </summary>
<Serializable()>
Public Structure DisplayStatus
    Dim timemode As Integer
    Dim rate As Integer
    Dim ratep As Integer
    Dim time_str As String
    Dim energy_mode As Integer
    Dim energy As Integer
    Dim energy_str As String
    Dim shape_str As String
    Dim live As Integer
End Structure
<Serializable()>
Public Enum CorrelationMode
    Disabled = 0
    Same
    Timebase
    ExtraChannel
End Enum

<Serializable()>
Public Enum DeadtimeMode
    Disabled = 0
    Paralizable
    NonParalizable
End Enum

''' <summary>
''' isValid is False in a default value, and nSpectra and SelectedSpectrum are independent integers
''' that this type does not bound against each other.
''' </summary>
<Serializable()>
Public Structure EnergySpectrumFile
    Dim FileExtension As EnergyFileExtensions
    Dim path As String
    Dim FriendlyName As String
    Dim length As Integer
    Dim nSpectra As Integer
    Dim SelectedSpectrum As Integer
    Dim ScaleFactor As Double
    Dim Offset As Integer
    Dim Interpolate As Boolean
    Dim AdjPeak As Boolean
    Dim isValid As Boolean
End Structure

<Serializable()>
Public Enum EnergyMode
    Fixed
    Spectrum
    Sequence
End Enum

<Serializable()>
Public Structure SequenceFile
    Dim FileExtension As EnergyFileExtensions
    Dim FriendlyName As String
    Dim path As String
    Dim length As Integer
End Structure

''' <summary>
''' length is a separate field, not read from the P array, so it must be set whenever P is replaced;
''' a default value has P Nothing, length 0 and isValid False.
''' </summary>
<Serializable()>
Public Structure Sequence
    Dim P As Double()
    Dim length As Integer
    Dim isValid As Boolean
End Structure

<Serializable()>
Public Enum EnergyFileExtensions
    CSV
    TXT
    N42
    XML
    NICS
End Enum
<Serializable()>
Public Enum PreamplifierMode
    ContinuosReset
    TransistorReset
End Enum

<Serializable()>
Public Enum ShapeMode
    Auto
    DRC
    Fast
    CustomSingle
    CustomMulti
    DRC_CustomMulti
End Enum

''' <summary>
''' A counterpart of Spectrum without the Serializable attribute, keeping Tumb as a String instead
''' of an Image and adding Double fields k1 to k6.
''' </summary>
Public Structure DTSpectraElement
    Dim Type As DTSpectraTypeEnum
    Dim SpectrumValid As Boolean
    Dim Name As String
    Dim Tumb As String
    Dim Path As String
    Dim Channels As Integer()
    Dim SpectrumLength As Integer
    Dim peaks As List(Of DTt_PeakElement)
    Dim peaksCount As Integer
    Dim scale As Double
    Dim offset As Integer
    Dim adjpeek As Boolean
    Dim interpole As Boolean
    Dim number As Integer
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    Dim k6 As Double
End Structure
''' <summary>
''' Same values as EnlargeTypeEnum (0 to 2), so the two convert by number.
''' </summary>
Public Enum DTEnlargeTypeEnum
    Disabled = 0
    Gaussian
    Rectangle
End Enum

Public Structure DTt_PeakElement
    Dim channel As Integer
    Dim counts As Integer
    Dim enlargeType As DTEnlargeTypeEnum
    Dim parametes() As Double
End Structure
''' <summary>
''' Invalid is -1, so Custom 0 and Peaks 1 match SpectraTypeEnum numerically; Invalid has no
''' counterpart there.
''' </summary>
Public Enum DTSpectraTypeEnum
    Invalid = -1
    Custom
    Peaks
End Enum
<Serializable()>
Public Enum SpectraTypeEnum
    Custom
    Peaks
End Enum

''' <summary>
''' peaks is a List, a reference, so a copied Spectrum adds and removes peaks in the same list as
''' its source.
''' </summary>
<Serializable()>
Public Structure Spectrum
    Dim SpectraType As SpectraTypeEnum
    Dim E As Double()
    Dim length As Integer
    Dim isValid As Boolean
    Dim Name As String
    Dim Tumb As Image
    Dim peaks As List(Of t_PeakElement)
    Dim scale As Double
    Dim offset As Integer
    Dim adjpeek As Boolean
    Dim interpole As Boolean
    Dim number As Integer
End Structure
<Serializable()>
Public Enum SpectrumQuantization
    FirstBin
    Max
    Slice
End Enum

''' <summary>
''' Values are explicit, so reordering members does not change what stored numbers mean.
''' </summary>
Public Enum SignalTypeEnum
    Custom = 0
    ExponentialSingle = 1
    ExponentialDouble = 2
    Delta = 3
    Rectangle = 4
    Ramp = 5
    Gaussian = 6
    Sinusoidal = 7
    talfaExp = 8
End Enum

Public Structure SaveShapeFileStruct
    Dim p1 As SIGNALSH
    Dim p2 As t_DefaultShape
End Structure

Public Structure SIGNALSH
    Dim TYPESIGNAL As SignalTypeEnum 'tipo di segnale: exp-doubleExp-ramp-delta
    Dim SignalValid As Boolean
    Dim SignalLength As Integer
    Dim Name As String
    Dim Tumb As String 'immagine
    Dim Path As String 'file path
    Dim points As Double()
End Structure

Public Structure t_DefaultShape
    Dim Name As String
    Dim CustomName As String
    Dim FixedName As Boolean
    Dim Paramets() As t_param
    Dim type As SignalTypeEnum
End Structure


Public Structure t_param
    Dim Visible As Boolean
    Dim Label As String
    Dim dVal As Double
    Dim dMin As Double
    Dim dMax As Double
    Dim cVal As Double
    Dim tag As Integer
End Structure
<Serializable()>
Public Enum EnlargeTypeEnum
    Disabled = 0
    Gaussian
    Rectangle
End Enum

<Serializable()>
Public Structure t_PeakElement
    Dim channel As Integer
    Dim counts As Integer
    Dim enlargeType As EnlargeTypeEnum
    Dim parametes() As Double
End Structure
<Serializable()>
Public Structure Limits
    Dim min As Double
    Dim max As Double
End Structure
<Serializable()>
Public Structure Shape
    Dim P As Double()
    Dim length As Integer
    Dim isValid As Boolean
End Structure
Public Enum traceType
    ANALOG
    DIGITAL
End Enum
<Serializable()>
Public Structure TraceCfg
    Dim Id As Integer
    Dim Caption As String
    Dim Visible As Boolean
    Dim Gain As Double
    Dim Type As traceType
End Structure
''' <summary>
''' T, P and P2 are three arrays sharing one length field, which nothing here checks against their
''' actual sizes.
''' </summary>
<Serializable()>
Public Structure DualSequence
    Dim T As Double()
    Dim P As Double()
    Dim P2 As Double()
    Dim length As Integer
    Dim isValid As Boolean
End Structure
<Serializable()>
Public Structure DTt_param
    Dim Visible As Boolean
    Dim Label As String
    Dim dVal As Double
    Dim dMin As Double
    Dim dMax As Double
    Dim cVal As Double
    Dim tag As Integer
    Dim Filed1 As shapeUnit
    Dim Filed2 As shapeUnit
    Dim CV As ConversionMode
End Structure
<Serializable()>
Public Structure shapeUnit
    Dim isVisible As Boolean
    Dim Label As String
End Structure
<Serializable()>
Public Enum ClimateMode
    Disabled = 0
    UserDefinedDewPointLimited
    UserDefined
End Enum

<Serializable()>
Public Structure TemperatureControl
    Dim ClimateMode As ClimateMode
    Dim SetPoint As Double
End Structure

<Serializable()>
Public Enum TimeMode
    Costant = 0
    Poisson
    Sequence
End Enum

<Serializable()>
Public Enum BaselineDriftMode
    Disabled = 0
    LinearDrift
    UserDefined
End Enum
<Serializable()>
Public Structure BaselineNode
    Dim X As Integer
    Dim Y As Integer
    Dim speed As Integer
End Structure
<Serializable()>
Public Structure BaselineNodes
    Dim f() As BaselineNode
End Structure
<Serializable()>
Public Enum CustomShapeMode
    Delta
    Pulse
    Exponential
    ShapedExponential
    DoubleExponential
    Gaussian
    Custom
End Enum

''' <summary>
''' Carries both a parameter array and a point array with its own length; in a default value isValid
''' is False and both arrays are Nothing.
''' </summary>
<Serializable()>
Public Structure CustomShape
    Dim CustomShapeMode As CustomShapeMode
    Dim FrindlyName As String
    Dim FixedName As Boolean
    Dim isValid As Boolean
    Dim path As String
    Dim Paramets() As DTt_param
    Dim points() As Double
    Dim length As Integer

    Dim Probability As Double
End Structure

'************************************************************************
' USB related types
'*************************************************************************
Public Structure USBITEM
    ''' <summary>
    ''' Holds SN and DESC as strings where USBITEMTemp holds 64-byte arrays, and has no vid, pid or
    ''' release fields.
    ''' </summary>
    Dim id As System.UInt32
    Dim symbSN As System.UInt32
    Dim trial As System.UInt32
    Dim SN As String
    Dim DESC As String
End Structure

''' <summary>
''' Sequential layout with 4-byte packing fixes the offsets at id 0, symbSN 4, trial 8, SN 12, DESC
''' 76, vid 140, pid 144 and release 148, 152 bytes in all, so reordering or resizing a field
''' changes what native code reads.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=4)>
Public Structure USBITEMTemp
    Public id As UInt32
    Public symbSN As UInt32
    Public trial As UInt32 '1 time is in trial
    ''' <summary>
    ''' ByValArray embeds the 64 bytes inline rather than as a pointer, which is what puts DESC at
    ''' offset 76.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=64)>
    Public SN() As Byte
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=64)>
    Public DESC() As Byte
    Public vid As UInt32
    Public pid As UInt32
    Public release As UInt32
End Structure
''' <summary>
''' Times are Double while event counts and flags are UInt32, so counts cover 0 to 4294967295 and
''' flags are stored as integers, not Booleans.
''' </summary>
<Serializable()>
Public Structure StatusS
    Dim run_time As Double
    Dim sat_time As Double
    Dim busy_time As Double
    Dim real_time As Double
    Dim cnt_event As UInt32
    Dim sat_event As UInt32
    Dim lost_event As UInt32
    Dim measured_rate As Double
    Dim real_event As UInt32
    Dim busy_flag As UInt32
    Dim sat_flag As UInt32
    Dim e_flag As UInt32
End Structure
<Serializable()>
Public Structure Sweep
    Dim Enable As Boolean
    Dim Limits As Limits
    Dim Speed As Double
    Dim Steps As Double
End Structure

''' <summary>
''' UInt32-backed, with IFIXED 0, ISPECTRUM 1 and ISEQUENCE 2 matching EnergyMode's Fixed, Spectrum
''' and Sequence, so a value converts between them by number.
''' </summary>
Public Enum IENERGYMODE As UInt32
    IFIXED
    ISPECTRUM
    ISEQUENCE
End Enum
