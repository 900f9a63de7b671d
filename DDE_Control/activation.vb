''' <summary>
''' Shows the activation state of the instrument being controlled and sends it an activation code.
''' The instrument decides: the state shown is always the one read back from it.
''' </summary>
Public Class activation

    ''' <summary>
    ''' Reads the state as the status bar check in multiplot does: elapsed seconds out of a 512 s
    ''' grace period.
    ''' </summary>
    Private Sub ShowStatus()
        Dim TGEmu As EmulatorController = FindEmulatorBySN(CGV.GetCurrentEmulator)
        Dim sactiv, stime, sgrace_period As UInteger
        instrument.Text = TGEmu.cfg.Config.SerialNumber
        If Not TGEmu.ReadActivationStatus(sactiv, stime, sgrace_period) Then
            status.Text = "Unable to read the activation status."
        ElseIf sactiv <> 0 Then
            status.Text = "Activated."
        ElseIf sgrace_period <> 0 Then
            status.Text = "Not activated. Grace period is expired."
        Else
            status.Text = "Not activated. Grace period will expire in " & 512 - stime & " s."
        End If
    End Sub

    Private Sub activation_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            TextEdit1.Text = ""
            ShowStatus()
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If FindEmulatorBySN(CGV.GetCurrentEmulator).Activate(TextEdit1.Text.Trim()) Then
            MsgBox("The activation code has been accepted by the instrument.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Else
            MsgBox("The activation code has been refused by the instrument.", MsgBoxStyle.Critical)
        End If
        ShowStatus()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
