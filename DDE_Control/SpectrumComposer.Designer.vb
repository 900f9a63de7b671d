<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SpectrumComposer
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Pesgo1 = New Gigasoft.ProEssentials.Pesgo()
        Me.DGW1 = New System.Windows.Forms.DataGridView()
        Me.PeakChannel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PeakEnergy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PeakCounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PeakEnlarge = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.PeakWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DGW1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Pesgo1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DGW1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(881, 640)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Pesgo1
        '
        Me.Pesgo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pesgo1.Location = New System.Drawing.Point(3, 3)
        Me.Pesgo1.Name = "Pesgo1"
        Me.Pesgo1.Size = New System.Drawing.Size(875, 395)
        Me.Pesgo1.TabIndex = 1
        Me.Pesgo1.Text = "Spectrum"
        '
        'DGW1
        '
        Me.DGW1.AllowUserToAddRows = False
        Me.DGW1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGW1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PeakChannel, Me.PeakEnergy, Me.PeakCounts, Me.PeakEnlarge, Me.PeakWidth})
        Me.DGW1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGW1.Location = New System.Drawing.Point(3, 404)
        Me.DGW1.Name = "DGW1"
        Me.DGW1.RowHeadersVisible = False
        Me.DGW1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW1.Size = New System.Drawing.Size(875, 194)
        Me.DGW1.TabIndex = 2
        '
        'PeakChannel
        '
        Me.PeakChannel.HeaderText = "Channel"
        Me.PeakChannel.Name = "PeakChannel"
        '
        'PeakEnergy
        '
        Me.PeakEnergy.HeaderText = "Energy (KeV)"
        Me.PeakEnergy.Name = "PeakEnergy"
        Me.PeakEnergy.ReadOnly = True
        '
        'PeakCounts
        '
        Me.PeakCounts.HeaderText = "Counts"
        Me.PeakCounts.Name = "PeakCounts"
        '
        'PeakEnlarge
        '
        Me.PeakEnlarge.HeaderText = "Enlargement"
        Me.PeakEnlarge.Items.AddRange(New Object() {"Disabled", "Gaussian", "Rectangle"})
        Me.PeakEnlarge.Name = "PeakEnlarge"
        '
        'PeakWidth
        '
        Me.PeakWidth.HeaderText = "Width (channels)"
        Me.PeakWidth.Name = "PeakWidth"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton6, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SimpleButton7, 7, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 604)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(875, 33)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton1.Location = New System.Drawing.Point(3, 3)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(84, 27)
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "Add Peak"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton2.Location = New System.Drawing.Point(93, 3)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(84, 27)
        Me.SimpleButton2.TabIndex = 5
        Me.SimpleButton2.Text = "Remove"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton3.Location = New System.Drawing.Point(183, 3)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(104, 27)
        Me.SimpleButton3.TabIndex = 6
        Me.SimpleButton3.Text = "Isotope Library"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton4.Location = New System.Drawing.Point(293, 3)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(84, 27)
        Me.SimpleButton4.TabIndex = 7
        Me.SimpleButton4.Text = "Load"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton5.Location = New System.Drawing.Point(383, 3)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(84, 27)
        Me.SimpleButton5.TabIndex = 8
        Me.SimpleButton5.Text = "Save"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton6.Location = New System.Drawing.Point(695, 3)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(84, 27)
        Me.SimpleButton6.TabIndex = 9
        Me.SimpleButton6.Text = "Close"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SimpleButton7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton7.Location = New System.Drawing.Point(785, 3)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(87, 27)
        Me.SimpleButton7.TabIndex = 10
        Me.SimpleButton7.Text = "Apply"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'SpectrumComposer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 640)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "SpectrumComposer"
        Me.Text = "Spectrum Composer"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DGW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Pesgo1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents DGW1 As System.Windows.Forms.DataGridView
    Friend WithEvents PeakChannel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeakEnergy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeakCounts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeakEnlarge As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents PeakWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
