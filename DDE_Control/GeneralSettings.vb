''' <summary>
''' The whole configuration of one instrument: what the panels edit, what the controller sends,
''' and what is saved in .dde files (binary serialized, so everything in it is Serializable).
''' </summary>
<Serializable()>
Public Structure GeneralSettings
    Dim SerialNumber As String
    Dim InstrumentVersion As InstrumentVersion
    Dim HWVersion As HWVersion
    Dim NChannels As Integer
    ''' <summary>Channels 0 and 1 are the outputs, 2 the correlated virtual channel.</summary>
    Dim Channel() As ChannelConfiguration
    Dim MCAChannel As ChannelMCA
    Dim CorrelationConfiguration As CorrelationConfiguration
    Dim GlobalConfiguration As GlobalConfiguration
End Structure
