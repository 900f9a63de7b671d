' Handles the custom-shape and pulse-parameter part of the shape control: it creates, imports and
' scores up to four custom shapes and keeps paired numeric editors and trackbars in step. Each
' handler first turns Address into a serial number and channel, then reads or writes that emulator
' channel's configuration through FindEmulatorBySN. The BARDisabled flag is shared by all
' handlers: an editor handler sets it while it moves its trackbar, so that the trackbar handler
' does not write a rescaled value back into the editor. Changes are committed through
' UpdateCtrlParams when an editor validates, a trackbar is released or a probability changes.
Imports DevExpress.XtraEditors

Partial Public Class ShapeCtrl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Opens the shape editor for custom slot id. If the slot is invalid or is already in Custom
    ''' mode, the editor starts empty with only the channel conversions. Otherwise it starts from
    ''' the stored shape. newshape is declared as Object, so ShowDialog and selShape are late-bound
    ''' calls. The slot is overwritten only on OK, but the plot and control parameters are refreshed
    ''' either way.
    ''' </summary>
    Private Sub CreateCustom(id As Integer)
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        Dim newshape As Object
        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(id).isValid = False Or FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(id).CustomShapeMode = CustomShapeMode.Custom Then
            newshape = New ShapeEditor(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions)
        Else
            newshape = New ShapeEditor(FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(id), FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions)
        End If

        If (newshape.ShowDialog = Windows.Forms.DialogResult.OK) Then
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(id) = newshape.selShape
        End If
        newshape.Dispose()
        replot()
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Replaces custom slot id with the samples from a user-picked CSV file. The shape's length
    ''' comes from the sample count and its name from the file name without extension.
    ''' </summary>
    Private Sub LoadCustom(id As Integer)
        Dim newsample() As Double
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        OpenFileDialog1.Filter = "Comma Separated Values (*.csv)|*.csv|Comma Separated Values (*.txt)|*.txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Load csv
            Dim Filename As String = OpenFileDialog1.FileName

            ' LoadCsv fills newsample and reports success. On failure the slot is left untouched
            ' and the user gets an error box.
            If LoadCsv(Filename, newsample) Then
                Dim selShape As CustomShape
                selShape.CustomShapeMode = CustomShapeMode.Custom
                selShape.isValid = True
                selShape.length = newsample.Length
                selShape.FrindlyName = IO.Path.GetFileNameWithoutExtension(Filename)
                selShape.points = newsample
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(id) = selShape
                ' Picks the probability editor that matches the slot. Prob0 is the default, so id
                ' 0 and any id outside 1 to 3 use Prob0.
                Dim prob As DevExpress.XtraEditors.CalcEdit = Prob0
                Select Case id
                    Case 1 : prob = Prob1
                    Case 2 : prob = Prob2
                    Case 3 : prob = Prob3
                End Select
                ' The new shape takes the probability already shown in the UI rather than keeping
                ' any earlier stored value. Update_Shape_Custom then pushes the channel's custom
                ' shapes to the emulator.
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(id).Probability = prob.Value
                replot()
                FindEmulatorBySN(SN).Update_Shape_Custom(CH)
            Else
                MsgBox("Invalid CSV File. Import aborted", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        CreateCustom(0)
    End Sub

    ''' <summary>
    ''' Editor-to-trackbar sync for probability 0. BARDisabled stays True while Prob0t is moved, so
    ''' Prob0t's own handler does not recompute Prob0 from the trackbar position.
    ''' </summary>
    Private Sub Prob0_EditValueChanged(sender As Object, e As EventArgs) Handles Prob0.EditValueChanged
        BARDisabled = True
        ' The editor accepts up to four times the trackbar maximum. For example, with a maximum of
        ' 25 the limit is 100. A larger value is flagged yellow, and nothing moves or is
        ' committed.
        If Prob0.Value > Prob0t.Properties.Maximum * 4 Then
            Prob0.BackColor = Color.LightYellow
            BARDisabled = False
            Exit Sub
        Else
            Prob0.BackColor = Color.Transparent
        End If
        ' Maps the editor range 0..Maximum*4 onto the trackbar's Minimum..Maximum.
        Prob0t.Value = LSBToTrackBar(Prob0.Value, 0, Prob0t.Properties.Maximum * 4, Prob0t.Properties.Minimum, Prob0t.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Shares a budget of 25 trackbar steps across the four probability trackbars in order 0, 1, 2,
    ''' 3. Each trackbar's maximum is 25 minus the values of the trackbars before it, and a value
    ''' above its new maximum is cut down. For example, with Prob0t=10 and Prob1t=20, Prob1t's
    ''' maximum becomes 15 and it is clamped to 15, leaving Prob2t and Prob3t a maximum of 0.
    ''' </summary>
    Public Sub ProbCalculation(changing As Integer)
        Dim refprob_0 As Integer = Prob0t.Value
        Dim refprob_1 As Integer = Prob1t.Value
        Dim refprob_2 As Integer = Prob2t.Value
        Dim refprob_3 As Integer = Prob3t.Value
        Prob0t.Properties.Maximum = 25
        Prob1t.Properties.Maximum = 25 - Prob0t.Value
        If Prob1t.Value > Prob1t.Properties.Maximum Then
            Prob1t.Value = Prob1t.Properties.Maximum
        End If
        Prob2t.Properties.Maximum = 25 - Prob0t.Value - Prob1t.Value
        If Prob2t.Value > Prob2t.Properties.Maximum Then
            Prob2t.Value = Prob2t.Properties.Maximum
        End If
        Prob3t.Properties.Maximum = 25 - Prob0t.Value - Prob1t.Value - Prob2t.Value
        If Prob3t.Value > Prob3t.Properties.Maximum Then
            Prob3t.Value = Prob3t.Properties.Maximum
        End If

        ' Rewrites each probability editor from its trackbar, mapping 0..25 steps onto 0..100.
        Prob0.Value = TrackBarToLSB(Prob0t.Value, 0, 100, 0, 25)
        Prob1.Value = TrackBarToLSB(Prob1t.Value, 0, 100, 0, 25)
        Prob2.Value = TrackBarToLSB(Prob2t.Value, 0, 100, 0, 25)
        Prob3.Value = TrackBarToLSB(Prob3t.Value, 0, 100, 0, 25)

        Dim residualprob As Integer = 25 - refprob_0 - refprob_1 - refprob_2 - refprob_3
    End Sub

    ''' <summary>
    ''' Trackbar-to-editor sync. It is skipped while an editor handler is driving the trackbar,
    ''' which prevents a feedback loop.
    ''' </summary>
    Private Sub Prob0t_EditValueChanged(sender As Object, e As EventArgs) Handles Prob0t.EditValueChanged
        If BARDisabled Then Exit Sub
        Prob0.Value = TrackBarToLSB(Prob0t.Value, 0, 100, 0, 25)

        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Rise-time trackbar to editor. In shape mode 2 the full scale is 0..0.5 instead of 0..5,
    ''' matching the 0.5 range updateTrackbars uses for that mode. So a trackbar at its maximum
    ''' shows 5 in modes 0 and 1 and 0.5 in mode 2. The value is not committed here; only key or
    ''' mouse release commits it.
    ''' </summary>
    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        If BARDisabled Then Exit Sub
        If shape_mode.SelectedIndex <> 2 Then
            CalcEdit2.Value = TrackBarToLSB(TrackBarControl1.Value, 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        Else
            CalcEdit2.Value = TrackBarToLSB(TrackBarControl1.Value, 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum) * 0.1
        End If
    End Sub

    ''' <summary>
    ''' Decay trackbar to editor, 0..1000 normally and 0..1 in shape mode 2 (scaled by 0.001).
    ''' </summary>
    Private Sub TrackBarControl2_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl2.EditValueChanged
        If BARDisabled Then Exit Sub
        If shape_mode.SelectedIndex <> 2 Then
            CalcEdit1.Value = TrackBarToLSB(TrackBarControl2.Value, 0, 1000, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
        Else
            CalcEdit1.Value = TrackBarToLSB(TrackBarControl2.Value, 0, 1000, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum) * 0.001
        End If
    End Sub

    ''' <summary>
    ''' Yellow marks a typed rise time that is not yet committed. Validated or a trackbar release
    ''' resets it to Transparent.
    ''' </summary>
    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        DirectCast(sender, CalcEdit).BackColor = Color.Yellow
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        DirectCast(sender, CalcEdit).BackColor = Color.Yellow
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        LoadCustom(0)
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        ' Clamps the typed value to the emulator's allowed range for the fast-interpolation
        ' parameter before committing.
        CalcEdit4.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_SHAPE_INTERP_FAST, CalcEdit4.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch2_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch2.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit6.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Same clamp-then-commit pattern for the slow-interpolation parameter.
        CalcEdit6.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_SHAPE_INTERP_SLOW, CalcEdit6.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub Prob1t_EditValueChanged(sender As Object, e As EventArgs) Handles Prob1t.EditValueChanged
        If BARDisabled Then Exit Sub
        Prob1.Value = TrackBarToLSB(Prob1t.Value, 0, 100, 0, 25)
        UpdateCtrlParams()
    End Sub

    Private Sub Prob2t_EditValueChanged(sender As Object, e As EventArgs) Handles Prob2t.EditValueChanged
        If BARDisabled Then Exit Sub
        Prob2.Value = TrackBarToLSB(Prob2t.Value, 0, 100, 0, 25)
        UpdateCtrlParams()
    End Sub

    Private Sub Prob3t_EditValueChanged(sender As Object, e As EventArgs) Handles Prob3t.EditValueChanged
        If BARDisabled Then Exit Sub
        Prob3.Value = TrackBarToLSB(Prob3t.Value, 0, 100, 0, 25)
        UpdateCtrlParams()
    End Sub

    Private Sub Prob1_EditValueChanged(sender As Object, e As EventArgs) Handles Prob1.EditValueChanged
        BARDisabled = True
        If Prob1.Value > Prob1t.Properties.Maximum * 4 Then
            Prob1.BackColor = Color.LightYellow
            BARDisabled = False
            Exit Sub
        Else
            Prob1.BackColor = Color.Transparent
        End If
        ' Same editor-to-trackbar sync as Prob0_EditValueChanged, applied to probability 1.
        Prob1t.Value = LSBToTrackBar(Prob1.Value, 0, Prob1t.Properties.Maximum * 4, Prob1t.Properties.Minimum, Prob1t.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub Prob2_EditValueChanged(sender As Object, e As EventArgs) Handles Prob2.EditValueChanged
        BARDisabled = True
        If Prob2.Value > Prob2t.Properties.Maximum * 4 Then
            Prob2.BackColor = Color.LightYellow
            BARDisabled = False
            Exit Sub
        Else
            Prob2.BackColor = Color.Transparent
        End If
        ' Same sync for probability 2, using Prob2t's current maximum, which ProbCalculation may
        ' have reduced.
        Prob2t.Value = LSBToTrackBar(Prob2.Value, 0, Prob2t.Properties.Maximum * 4, Prob2t.Properties.Minimum, Prob2t.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub Prob3_EditValueChanged(sender As Object, e As EventArgs) Handles Prob3.EditValueChanged
        BARDisabled = True
        If Prob3.Value > Prob3t.Properties.Maximum * 4 Then
            Prob3.BackColor = Color.LightYellow
            BARDisabled = False
            Exit Sub
        Else
            Prob3.BackColor = Color.Transparent
        End If
        ' Same sync for probability 3.
        Prob3t.Value = LSBToTrackBar(Prob3.Value, 0, Prob3t.Properties.Maximum * 4, Prob3t.Properties.Minimum, Prob3t.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        CreateCustom(1)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        LoadCustom(1)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        CreateCustom(2)
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        LoadCustom(2)
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        CreateCustom(3)
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        LoadCustom(3)
    End Sub

    Private Sub TableLayoutPanel18_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel18.Paint

    End Sub

    Private Sub TableLayoutPanel8_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel8.Paint

    End Sub

    ''' <summary>
    ''' Sets the corner parameter to the index of the largest point of custom shape 0. The search
    ''' starts from 0, so if every point is zero or negative the index stays 0. With a strict
    ''' comparison, ties keep the earliest index. For example, the points 1, 4, 4, 2 give index 1.
    ''' </summary>
    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim max As Double = 0
        Dim index As Integer = 0
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Dim shape As CustomShape = FindEmulatorBySN(SN).cfg.Config.Channel(CH).ShapeConfiguration.CustomShape(0)
        For i As Integer = 0 To shape.length - 1
            If shape.points(i) > max Then
                max = shape.points(i)
                index = i
            End If
        Next
        ' Writing CalcEdit3 goes through its EditValueChanged handler, which clamps the index and
        ' commits it.
        CalcEdit3.Value = index
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        ' Clamps the corner index to the emulator's allowed range before committing.
        CalcEdit3.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_SHAPE_INTERP_CORNER, CalcEdit3.Value)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Clamps the rise-time and decay editors to the ranges for the current shape mode, then sets
    ''' both trackbars to match. The callers set BARDisabled first, so moving the trackbars here
    ''' does not rewrite the editors.
    ''' </summary>
    Public Sub updateTrackbars(SN As String)
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        ' Interpolated decay mode applies only in shape modes 0 and 1, and only when the decay is
        ' above 100. The test reads CalcEdit1 before it is clamped further down.
        If (shape_mode.SelectedIndex = 1) Or (shape_mode.SelectedIndex = 0) Then
            If CalcEdit1.Value > 100 Then
                DRCInterpoledMode = True
            Else
                DRCInterpoledMode = False
            End If
        Else
            DRCInterpoledMode = False
        End If

        If (shape_mode.SelectedIndex <> 2) Then
            If Not DRCInterpoledMode Then
                CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_RISE_TIME_DRC, CalcEdit2.Value)
                OverWarning.Visible = False
            Else
                ' In interpolated mode a rise time of exactly 0 is left unclamped and turns both
                ' output filters off. For example, mode 0 with decay 200 and rise time 0 gives
                ' FilterAA = FilterOut = False and a cyan warning.
                If CalcEdit2.Value = 0 Then
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterAA = False
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterOut = False
                    OverWarning.Visible = True
                    OverWarning.Text = "Long dacay time: 0ns risetime bypass risetime generator. LOW PASS FILTER DISABLED"
                    OverWarning.BackColor = Color.Cyan
                Else
                    ' A non-zero rise time in interpolated mode is clamped to the interpolated
                    ' range, and both output filters are turned on.
                    CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_RISE_TIME_DRC_INTERPOLED, CalcEdit2.Value)
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterAA = True
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterOut = True
                    OverWarning.Visible = True
                    OverWarning.Text = "Long dacay time: use 0 ns to bypass rise time generator; minimum rise time is 100ns. LOW PASS FILTER ENABLED"
                    OverWarning.BackColor = Color.OrangeRed
                End If
            End If
            ' Modes 0 and 1 map rise time over 0..5 onto the trackbar.
            TrackBarControl1.Value = LSBToTrackBar(CalcEdit2.Value, 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        Else
            ' Shape mode 2 uses the fast rise-time range and a 0..0.5 trackbar scale.
            CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_RISE_TIME_FAST, CalcEdit2.Value)
            TrackBarControl1.Value = LSBToTrackBar(CalcEdit2.Value, 0, 0.5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        End If

        ' Decay uses the DRC range over 0..1000 in modes 0 and 1, and the fast range over 0..1 in
        ' mode 2.
        If shape_mode.SelectedIndex <> 2 Then
            CalcEdit1.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_TAU_DRC, CalcEdit1.Value)
            TrackBarControl2.Value = LSBToTrackBar(CalcEdit1.Value, 0, 1000, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
        Else
            CalcEdit1.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_TAU_FAST, CalcEdit1.Value)
            TrackBarControl2.Value = LSBToTrackBar(CalcEdit1.Value, 0, 1, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
        End If
    End Sub

    ''' <summary>
    ''' Commits a typed rise time. It re-clamps both editors, resyncs the trackbars with feedback
    ''' suppressed, sends the parameters and clears the pending highlight.
    ''' </summary>
    Private Sub CalcEdit2_Validated(sender As Object, e As EventArgs) Handles CalcEdit2.Validated
        BARDisabled = True
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        updateTrackbars(SN)
        BARDisabled = False
        UpdateCtrlParams()
        DirectCast(sender, CalcEdit).BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Same commit sequence for a typed decay value.
    ''' </summary>
    Private Sub CalcEdit1_Validated(sender As Object, e As EventArgs) Handles CalcEdit1.Validated
        BARDisabled = True
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        updateTrackbars(SN)
        BARDisabled = False
        UpdateCtrlParams()
        DirectCast(sender, CalcEdit).BackColor = Color.Transparent
    End Sub

    Private Sub TrackBarControl1_Validated(sender As Object, e As EventArgs) Handles TrackBarControl1.Validated

    End Sub

    Private Sub TrackBarControl1_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.ValueChanged

    End Sub

    ''' <summary>
    ''' Commits the rise time only when a key is released, so moving the trackbar step by step just
    ''' updates the editor.
    ''' </summary>
    Private Sub TrackBarControl1_KeyUp(sender As Object, e As KeyEventArgs) Handles TrackBarControl1.KeyUp
        UpdateCtrlParams()
        CalcEdit2.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Mouse-release counterpart for the rise-time trackbar.
    ''' </summary>
    Private Sub TrackBarControl1_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarControl1.MouseUp
        UpdateCtrlParams()
        CalcEdit2.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Key-release commit for the decay trackbar.
    ''' </summary>
    Private Sub TrackBarControl2_KeyUp(sender As Object, e As KeyEventArgs) Handles TrackBarControl2.KeyUp
        UpdateCtrlParams()
        CalcEdit1.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Mouse-release commit for the decay trackbar.
    ''' </summary>
    Private Sub TrackBarControl2_MouseUp(sender As Object, e As MouseEventArgs) Handles TrackBarControl2.MouseUp
        UpdateCtrlParams()
        CalcEdit1.BackColor = Color.Transparent
    End Sub

    Private Sub TableLayoutPanel2_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel2.Paint

    End Sub


#Region "Designer"

#End Region
End Class
