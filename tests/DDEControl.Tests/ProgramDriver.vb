''' <summary>
''' Reaches the program as a user does: its start form (the default instance the program's own code
''' refers to), opened once for the whole run, and the ribbon's buttons, clicked by their caption;
''' the demo instrument as the program holds it, put back to the defaults.
''' </summary>
Friend Module ProgramDriver
    Function MainWindow() As DDEMainWin
        Dim main As DDEMainWin = DDE_Control.My.MyProject.Forms.DDEMainWin
        If Not main.Visible Then main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Every control below parent that is a T, depth first.</summary>
    Function FindAll(Of T As Control)(parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function

    ''' <summary>Shows the ribbon page that holds the button captioned caption, and clicks it.</summary>
    Sub ClickRibbon(caption As String)
        Dim main As DDEMainWin = MainWindow()
        Dim button As Button = FindAll(Of Button)(main).Find(Function(b) b.Text = caption)
        Assert.True(button IsNot Nothing, "no ribbon button " & caption)
        Dim page As Control = button.Parent
        While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
            page = page.Parent
        End While
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        Application.DoEvents()
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the ribbon button captioned caption on the page titled page (captions repeat across pages).</summary>
    Sub ClickOn(page As String, caption As String)
        Dim tab As TabPage = FindAll(Of TabPage)(MainWindow()).Find(Function(p) p.Text = page)
        DirectCast(tab.Parent, TabControl).SelectedTab = tab
        Application.DoEvents()
        FindAll(Of Button)(tab).Find(Function(b) b.Text = caption).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens the application menu ("File") and clicks its item with this caption.</summary>
    Sub ClickMenu(caption As String)
        Dim main As DDEMainWin = MainWindow()
        FindAll(Of Button)(main).Find(Function(b) b.Text = "File").PerformClick()
        Dim menu As ContextMenuStrip = GetType(DevExpress.XtraBars.Ribbon.PopupMenuBase).GetField("menu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main.ApplicationMenu1)
        Dim item As ToolStripItem = menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = caption)
        menu.Close()
        item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The panel of type T that the main window's work area shows now.</summary>
    Function OpenPanel(Of T As Control)() As T
        Dim panels As List(Of T) = FindAll(Of T)(MainWindow())
        Assert.True(panels.Count > 0, "no open " & GetType(T).Name)
        Return panels(panels.Count - 1)
    End Function

    ''' <summary>Pumps the window's messages (timers included) until done holds or five seconds have passed.</summary>
    Sub WaitFor(done As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(5)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Function Demo() As EmulatorController
        Return FindEmulatorBySN("NI05DEMO")
    End Function

    ''' <summary>The demo instrument the program's controller holds, for what it keeps but reports through no program call.</summary>
    Function Box() As Instrument.Device
        Return GetType(EmulatorController).GetField("Device", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Demo())
    End Function

    ''' <summary>
    ''' Makes the demo the controlled instrument as the Connection Assistant does (every panel but the
    ''' assistant closes), with the default settings sent to it and its spectra empty.
    ''' </summary>
    Function Fresh() As EmulatorController
        MainWindow().EmulatorHasBeenUpdated("NI05DEMO")
        Demo().cfg.Allocate()
        Demo().Update_All()
        For ch As Integer = 0 To 2
            Demo().LoopbackResetSpectrum(ch)
        Next
        Demo().ResetSpectrum()
        Return Demo()
    End Function

    ''' <summary>Switches an output on, as the Function Generator page's CH switches do.</summary>
    Sub Enable(ch As Integer)
        Demo().cfg.Config.Channel(ch).Enable = True
        Demo().Update_Generals(ch)
    End Sub

    Function Signal(ch As Integer) As Double()
        Dim buf(Demo().LoopbackSignalLen - 1) As Double
        Demo().LoopbackGetSignal(buf, ch)
        Return buf
    End Function

    ''' <summary>The loop-back spectrum of what the channel emits from now, once done holds for it.</summary>
    Function Spectrum(ch As Integer, done As Func(Of Double(), Boolean)) As Double()
        Dim buf(Demo().LoopbackSpectrumLen - 1) As Double
        Demo().LoopbackResetSpectrum(ch)
        WaitFor(Function()
                    Demo().LoopbackGetSpectrum(buf, ch)
                    Return done(buf)
                End Function)
        Return buf
    End Function

    Function CsvFile(name As String, ParamArray values() As Double) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name & ".csv")
        File.WriteAllLines(path, values.Select(Function(v) v.ToString(Globalization.CultureInfo.InvariantCulture)))
        Return path
    End Function
End Module

''' <summary>
''' Answers, from a timer, the modal windows the program opens (message boxes, file dialogs, the
''' editors, the About box), in order, as a user would: each reply waits for a window it knows and
''' acts on it; once none is left, a window is closed. The texts of the message boxes are kept.
''' </summary>
Friend NotInheritable Class ModalReplies
    Implements IDisposable
    Private ReadOnly replies As New Queue(Of Func(Of Form, Action))
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly answers As New Dictionary(Of Form, Action)
    Private ReadOnly answered As New Dictionary(Of Form, Date)
    Private WithEvents Timer As New Timer With {.Interval = 30}
    Public ReadOnly Said As New List(Of String)

    ''' <summary>Each reply gives what it does to a window it knows, and Nothing for another.</summary>
    Sub New(ParamArray replies() As Func(Of Form, Action))
        For Each reply In replies
            Me.replies.Enqueue(reply)
        Next
        Timer.Start()
    End Sub

    ''' <summary>Replies still waiting for their window.</summary>
    ReadOnly Property Pending As Integer
        Get
            Return replies.Count
        End Get
    End Property

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        ' A window shown again (the program's file dialogs are) is a new one.
        seen.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In New List(Of Form)(answers.Keys)
            If Not f.Visible Then
                answers.Remove(f)
                answered.Remove(f)
            End If
        Next
        For Each f As Form In New ArrayList(Application.OpenForms)
            If Not f.Modal Or Not f.Visible Then Continue For
            If seen.Add(f) Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If text IsNot Nothing Then Said.Add(CStr(text.GetValue(f)))
            End If
            If answers.ContainsKey(f) Then
                ' A file dialog still open a second after its answer took the click for its folder
                ' list: the answer again.
                If Not answered.ContainsKey(f) Or Not f.GetType().FullName.Contains("CommonDialog") Then Continue For
                If answered(f).AddSeconds(1) > Date.Now Then Continue For
                answered.Remove(f)
            ElseIf replies.Count = 0 Then
                answers(f) = AddressOf f.Close
            Else
                Dim act As Action = replies.Peek()(f)
                If act Is Nothing Then Continue For
                replies.Dequeue()
                answers(f) = act
            End If
            ' Outside the tick, so a window the answer opens is answered by a later tick.
            f.BeginInvoke(New Action(Of Form)(AddressOf Answer), f)
        Next
    End Sub

    Private Sub Answer(f As Form)
        If Not answers.ContainsKey(f) Then Return
        answers(f).Invoke()
        answered(f) = Date.Now
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub

    ''' <summary>Clicks the window's button with this caption.</summary>
    Shared Function Press(caption As String) As Func(Of Form, Action)
        Return Function(f)
                   Dim button As Button = FindAll(Of Button)(f).Find(Function(b) b.Text = caption)
                   If button Is Nothing Then Return Nothing
                   Return AddressOf button.PerformClick
               End Function
    End Function

    ''' <summary>Types the path as the file name of a file dialog and confirms it.</summary>
    Shared Function Choose(path As String) As Func(Of Form, Action)
        Return Function(f)
                   If Not f.GetType().FullName.Contains("CommonDialog") Then Return Nothing
                   Return Sub()
                              FindAll(Of ComboBox)(f).Find(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                              FindAll(Of Button)(f).Find(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
                          End Sub
               End Function
    End Function

    ''' <summary>Acts on the program's own window of type T.</summary>
    Shared Function [On](Of T As Form)(act As Action(Of T)) As Func(Of Form, Action)
        Return Function(f)
                   If Not TypeOf f Is T Then Return Nothing
                   Return Sub() act(DirectCast(f, T))
               End Function
    End Function
End Class
