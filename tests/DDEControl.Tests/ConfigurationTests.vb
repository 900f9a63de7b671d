''' <summary>
''' Keeps the instruments' last-exit files (the path SaveOnExit writes: %APPDATA%\RENVOLOR\.config\SN.dde)
''' as they were before a test, and puts them back after it.
''' </summary>
Friend NotInheritable Class SavedSettings
    Implements IDisposable
    Private ReadOnly before As New Dictionary(Of String, Byte())

    Sub New()
        For Each sn In {"NI05DEMO", "NI05D001", "NI05S002", "NI05E003"}
            before(sn) = Nothing
            If File.Exists(PathOf(sn)) Then before(sn) = File.ReadAllBytes(PathOf(sn))
        Next
    End Sub

    Shared Function PathOf(sn As String) As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\.config\" + sn + ".dde"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each kept In before
            If kept.Value IsNot Nothing Then
                File.WriteAllBytes(PathOf(kept.Key), kept.Value)
            ElseIf File.Exists(PathOf(kept.Key)) Then
                File.Delete(PathOf(kept.Key))
            End If
        Next
    End Sub
End Class

''' <summary>The application menu's configuration jobs and the spectrum export, on the selected instrument.</summary>
Public Class ConfigurationTests
    Private Shared Function TempFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), "dde-test-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>
    ''' Exit asks first (No keeps the window); closing the window saves every connected
    ''' instrument's settings. SaveOnExit is that step, called here without closing the window the
    ''' other tests share.
    ''' </summary>
    <Fact>
    Public Sub ExitAsksAndEveryInstrumentIsSaved()
        Dim main As DDEMainWin = MainWindow()
        Using replies As New ModalReplies(ModalReplies.Press("No")), saved As New SavedSettings()
            ClickMenu("Exit")
            Assert.Equal({"Are you sure you want to close the application?"}, replies.Said)
            Assert.False(main.IsDisposed)
            main.SaveOnExit()
            For Each emu As EmulatorController In Emulator
                Dim file As String = SavedSettings.PathOf(emu.cfg.Config.SerialNumber)
                Assert.True(IO.File.Exists(file), file)
            Next
        End Using
    End Sub

    ''' <summary>New, confirmed, puts the selected instrument back to the defaults and closes the panels.</summary>
    <Fact>
    Public Sub NewRestoresTheDefaults()
        Dim emu As EmulatorController = FindEmulatorBySN(CGV.GetCurrentEmulator)
        emu.cfg.Config.Channel(1).EnergyConfiguration.Energy = 4321
        Using replies As New ModalReplies(ModalReplies.Press("Yes"))
            ClickMenu("New")
            Assert.Equal({"All settings will be restored to default. Would you like to continue?"}, replies.Said)
        End Using
        Assert.Equal(2000, emu.cfg.Config.Channel(1).EnergyConfiguration.Energy)
        Assert.Equal(CGV.GetCurrentEmulator, emu.cfg.Config.SerialNumber)
        Assert.Empty(FindAll(Of listofemulator)(MainWindow()))
    End Sub

    ''' <summary>
    ''' Save As writes the configuration, Load Configuration brings it back; a file that
    ''' is not a configuration is refused with the program's message and changes nothing.
    ''' </summary>
    <Fact>
    Public Sub SavedConfigurationLoadsBack()
        Dim main As DDEMainWin = MainWindow()
        Dim emu As EmulatorController = FindEmulatorBySN(CGV.GetCurrentEmulator)
        Dim file As String = TempFile(".dde")
        main.SaveFileDialog1.InitialDirectory = Path.GetTempPath()
        main.OpenFileDialog1.InitialDirectory = Path.GetTempPath()
        Try
            emu.cfg.Config.Channel(0).TimeConfiguration.Rate = 1234
            Using replies As New ModalReplies(ModalReplies.Choose(file))
                ClickMenu("Save As Configuration")
            End Using
            emu.cfg.Config.Channel(0).TimeConfiguration.Rate = 99
            Using replies As New ModalReplies(ModalReplies.Choose(file))
                ClickMenu("Load Configuration")
            End Using
            Assert.Equal(1234, emu.cfg.Config.Channel(0).TimeConfiguration.Rate)

            IO.File.WriteAllText(file, "not a configuration")
            Using replies As New ModalReplies(ModalReplies.Choose(file), ModalReplies.Press("OK"))
                ClickMenu("Load Configuration")
                WaitFor(Function() replies.Pending = 0)
                Assert.Single(replies.Said)
                Assert.StartsWith("The input settings file is not valid. Exception: ", replies.Said(0))
            End Using
            Assert.Equal(1234, emu.cfg.Config.Channel(0).TimeConfiguration.Rate)
        Finally
            emu.cfg.Config.Channel(0).TimeConfiguration.Rate = 1000
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>The exported .des is the MCA spectrum's counts, encrypted with the program's passphrase.</summary>
    <Fact>
    Public Sub ExportedSpectrumHoldsTheCounts()
        Dim main As DDEMainWin = MainWindow()
        Dim emu As EmulatorController = FindEmulatorBySN(CGV.GetCurrentEmulator)
        ' The CH 1 tile: the plot timer leaves the MCA spectrum as it is.
        main.SelectPlotEmulator(CGV.GetCurrentEmulator, "")
        Dim counts() As Double = emu.cfg.Config.MCAChannel.Spectra(emu.cfg.Config.MCAChannel.SelectedSpectrum).Spectrum
        Array.Clear(counts, 0, counts.Length)
        counts(10) = 7
        counts(500) = 12.5
        Dim file As String = TempFile(".des")
        main.SaveFileDialog1.InitialDirectory = Path.GetTempPath()
        Try
            Using replies As New ModalReplies(ModalReplies.Choose(file), ModalReplies.Press("OK"))
                ClickRibbon("Export Spectrum on File")
                WaitFor(Function() replies.Pending = 0)
                Assert.Equal({"Spectrum Exported"}, replies.Said)
            End Using
            ' Base64 of salt (16 bytes), IV (16 bytes) and the AES-256 cipher text, key by PBKDF2.
            Dim blob() As Byte = Convert.FromBase64String(IO.File.ReadAllLines(file)(0))
            Dim plain As String
            Using aes As Security.Cryptography.Aes = Security.Cryptography.Aes.Create()
                Using derive As New Security.Cryptography.Rfc2898DeriveBytes("YOUR_ENCRYPTION_KEY", blob.Take(16).ToArray(), 10000)
                    aes.Key = derive.GetBytes(32)
                End Using
                aes.IV = blob.Skip(16).Take(16).ToArray()
                Using decryptor As Security.Cryptography.ICryptoTransform = aes.CreateDecryptor()
                    plain = System.Text.Encoding.UTF8.GetString(decryptor.TransformFinalBlock(blob, 32, blob.Length - 32))
                End Using
            End Using
            Assert.Equal(counts, plain.Split(","c).Select(Function(v) Double.Parse(v)).ToArray())
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
