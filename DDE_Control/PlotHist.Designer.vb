<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlotHist
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Pego1 = New Gigasoft.ProEssentials.Pesgo()
        Me.Pego2 = New Gigasoft.ProEssentials.Pesgo()
        Me.Pego3 = New Gigasoft.ProEssentials.Pesgo()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Pego3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Pego1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Pego2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(885, 698)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Pego1
        '
        Me.Pego1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pego1.Location = New System.Drawing.Point(3, 3)
        Me.Pego1.Name = "Pego1"
        Me.Pego1.Size = New System.Drawing.Size(879, 226)
        Me.Pego1.TabIndex = 26
        Me.Pego1.Text = "Pesgo1"
        '
        'Pego2
        '
        Me.Pego2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pego2.Location = New System.Drawing.Point(3, 235)
        Me.Pego2.Name = "Pego2"
        Me.Pego2.Size = New System.Drawing.Size(879, 226)
        Me.Pego2.TabIndex = 27
        Me.Pego2.Text = "Pego2"
        '
        'Pego3
        '
        Me.Pego3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pego3.Location = New System.Drawing.Point(3, 467)
        Me.Pego3.Name = "Pego3"
        Me.Pego3.Size = New System.Drawing.Size(879, 228)
        Me.Pego3.TabIndex = 28
        Me.Pego3.Text = "Pego3"
        '
        'PlotHist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "PlotHist"
        Me.Size = New System.Drawing.Size(885, 698)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Pego1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents Pego3 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents Pego2 As Gigasoft.ProEssentials.Pesgo

End Class
