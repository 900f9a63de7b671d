''' <summary>
''' Lists the instruments the buses reach. The address of an entry is "BUS\\SN", BUS being the
''' ConnectionMode name (USB2, USB3, Ethernet). An Ethernet instrument is listed once ManualAdd
''' has found it.
''' </summary>
Friend Class EmulatorEnumerotor
    Public Enum BusDiscovery
        ALL
        USB
        ETHERNET
    End Enum

    Public ListOfEmulator As New List(Of EmualtorEnumeratorItems)

    Public Sub Renumerate(bus As BusDiscovery)
        ListOfEmulator.Clear()
        For Each found As Instrument.DeviceInfo In Instrument.Bus.Enumerate(bus <> BusDiscovery.ETHERNET, bus <> BusDiscovery.USB)
            Dim item As EmualtorEnumeratorItems
            item.SN = found.Serial
            item.PHYSN = found.Serial
            item.Address = found.Bus & "\\" & found.Serial
            item.model = [Enum].Parse(GetType(InstrumentVersion), found.Model)
            item.release = found.Release
            item.trial = found.Trial
            item.expired = found.Expired
            item.ManualEntered = found.ManualEntered
            ListOfEmulator.Add(item)
        Next
    End Sub

    ''' <summary>Looks for an Ethernet instrument at ip:port; 0 when found, an error code (> 0) otherwise.</summary>
    Public Function ManualAdd(ip As String, port As Integer) As Integer
        If IsNothing(Instrument.Bus.Locate(ip, port)) Then Return NI_ErrorCodes.NI_NO_DEVICE_FOUND
        Return NI_ErrorCodes.NI_OK
    End Function

    Public Function ModelToString(model As InstrumentVersion, release As RalreRel.HardwareRelease) As String
        Return model.ToString() & " rev. " & release.ToString()
    End Function
End Class
