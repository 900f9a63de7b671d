''' <summary>The rules the jobs rest on: the addresses of panels and instruments.</summary>
Public Class RulesTests
    ''' <summary>Panel addresses "SN\\CHn" (bare SN and "connection" are CH 0); discovery addresses "BUS\\SN" (DEMO is no bus).</summary>
    <Fact>
    Public Sub AddressesGiveSerialChannelAndBus()
        Dim sn As String = Nothing, ch As Integer = -1, bus As ConnectionMode
        GetSNandCHFromAddressString("NI05DEMO\\CH1", sn, ch)
        Assert.Equal("NI05DEMO/1", sn & "/" & ch)
        GetSNandCHFromAddressString("NI05D001", sn, ch)
        Assert.Equal("NI05D001/0", sn & "/" & ch)
        GetSNandCHFromAddressString("connection", sn, ch)
        Assert.Equal("connection/0", sn & "/" & ch)
        If CGV.selectedSN Is Nothing Then CGV.selectedSN = "NI05DEMO"
        GetSNandCHFromAddressString(CGV.GetCurrentChCor(), sn, ch)
        Assert.Equal(CGV.GetCurrentEmulator & "/2", sn & "/" & ch)

        GetSNandBUSromAddressString("DEMO\\NI05DEMO", sn, bus)
        Assert.Equal("NI05DEMO/" & ConnectionMode.Invalid.ToString(), sn & "/" & bus.ToString())
        EmulatorDiscovery.Renumerate(EmulatorEnumerotor.BusDiscovery.ALL)
        Assert.NotEmpty(EmulatorDiscovery.ListOfEmulator)
        For Each item As EmualtorEnumeratorItems In EmulatorDiscovery.ListOfEmulator
            GetSNandBUSromAddressString(item.Address, sn, bus)
            Assert.Equal(item.SN, sn)
            Assert.NotEqual(ConnectionMode.Invalid, bus)
        Next
    End Sub
End Class
