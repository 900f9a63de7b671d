' Declares the numeric codes for modes, generator operations, flags, connections, errors and
' capabilities, plus one emulator record; no logic runs here, so what matters is the value each
' name carries.
Option Strict Off
Imports System
Public Enum ITIMEBASEMODE As UInt32
    IFIXED = 0
    IPOISSON
    ISEQUENCE
    ISTAT
End Enum

Public Enum ILFSR_OP
    LFSR_REPROGRAM
    LFSR_RESET
    LFSR_START
    LFSR_PAUSE
    ''' <summary>
    ''' Also equals 3, so a stored 3 reads as either LFSR_PAUSE or LFSR_RESTART.
    ''' </summary>
    LFSR_RESTART = LFSR_PAUSE
End Enum

Public Enum ILFSR_LIST
    LFSR_ENERGY
    LFSR_TIMEBASE
    LFSR_MULTISHAPE
    LFSR_NOISE_GAUSS
    LFSR_NOISE_RN
    LFSR_NOISE_RW
    LFSR_NOISE_FLIKR
End Enum

''' <summary>
''' bTRUE is 1, whereas CInt(True) in VB gives -1.
''' </summary>
Public Enum IBOOLEAN
    bFALSE
    bTRUE
End Enum

Public Enum IENABLE
    bDisable
    bEnable
End Enum

Public Enum ICONNECTIONMODE
    USB
    ETH
    BT
End Enum

''' <summary>
''' Disable takes 0, so USB is 1 and ETH 2 here but 0 and 1 in ICONNECTIONMODE.
''' </summary>
Public Enum ICONNECTIONSTATUS
    Disable
    USB
    ETH
End Enum

Public Module RalreRel
    Public Structure EmualtorEnumeratorItems
        Dim PHYSN As System.String
        Dim SN As System.String
        Dim Address As System.String
        Dim model As InstrumentVersion
        Dim ManualEntered As Boolean
        Dim trial As Boolean
        Dim expired As Boolean
        ''' <summary>
        ''' A separate type from the top-level HardwareRelease, hence the module qualifier.
        ''' </summary>
        Dim release As RalreRel.HardwareRelease
    End Structure
    Public Enum HardwareRelease
        A
        B
        C
        D
    End Enum
    Public Enum NI_ErrorCodes
        NI_OK = 0
        NI_ERROR
        NI_NO_DEVICE_FOUND
        NI_CONNECTION_FAILED
        ''' <summary>
        ''' The others run 0 to 3, leaving 4 to 7 unnamed.
        ''' </summary>
        NI_INVALID_HANDLE = 8
    End Enum
    Public Enum Capabilities
        ''' <summary>
        ''' FEAT_ entries take 0 to 12 and PARAM_ entries 13 to 39; inserting a member shifts every
        ''' later value.
        ''' </summary>
        FEAT_TEMPERATURE_CONTROL
        FEAT_WG
        FEAT_AWG
        FEAT_HVCH
        FEAT_PULSED_RESET
        FEAT_HW_ANTIALIASFILTER
        FEAT_NOISE_SHOT
        FEAT_NOISE_INTERF
        FEAT_DELAY_FINE
        FEAT_SEQUENCE_AMP
        FEAT_SEQUENCE_TIME
        FEAT_ANALOG_IN
        FEAT_ANALOG_MCA
        PARAM_GLOBAL_GAIN
        PARAM_GLOBAL_OFFSET
        PARAM_ENERGY
        PARAM_RATE
        PARAM_PILEUPMAX
        PARAM_DEADTIME
        PARAM_RISE_TIME_DRC
        PARAM_TAU_DRC
        PARAM_RISE_TIME_FAST
        PARAM_TAU_FAST
        PARAM_SHAPE_INTERP_FAST
        PARAM_SHAPE_INTERP_SLOW
        PARAM_SHAPE_INTERP_CORNER
        PARAM_NOISEMAGNITUDE
        PARAM_NOISE_SHOT_PROBABILITY
        PARAM_NOISE_INTERFERENCE_PERIOD
        PARAM_BASELINE_ARANGE
        PARAM_BASELINE_SLOW
        PARAM_BASELINE_FAST
        PARAM_BASELINE_POINTMAX
        PARAM_DELAY_COARSE
        PARAM_DELAY_FINE
        PARAM_DELAY_SPEED
        PARAM_DELAY_STEP
        PARAM_TEMPERATURE_RAGE
        PARAM_PULSED_RESET_MAX_LIMIT
        PARAM_RISE_TIME_DRC_INTERPOLED
    End Enum
End Module
