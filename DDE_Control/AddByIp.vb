''' <summary>
''' Adds an Ethernet instrument by IP address and TCP port through the connection assistant that
''' opened it, then rebuilds that assistant's list so the instrument shows up.
''' </summary>
Public Class AddByIp
    Private ListOwner As listofemulator

    Public Sub New(ByVal owner As listofemulator)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ListOwner = owner
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' ManualAdd reports a failure itself.
        ListOwner.ManualAdd(TextEdit1.Text.Trim(), CInt(CalcEdit1.Value))
        ListOwner.Relist()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
