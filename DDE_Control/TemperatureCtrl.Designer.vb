<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TemperatureCtrl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.climatic_mode = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.CalcEdit1 = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TrackBarControl1 = New DevExpress.XtraEditors.TrackBarControl()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.Tambient = New System.Windows.Forms.Label()
        Me.Tline = New System.Windows.Forms.Label()
        Me.Hval = New System.Windows.Forms.Label()
        Me.Dpoint = New System.Windows.Forms.Label()
        Me.PDC = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl7, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.climatic_mode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TrackBarControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl4, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl3, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl6, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl8, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Tambient, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Tline, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Hval, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Dpoint, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.PDC, 1, 10)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(451, 317)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(3, 265)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(98, 12)
        Me.LabelControl7.TabIndex = 44
        Me.LabelControl7.Text = "Dew Point"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(108, 21)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Climatic Control Mode"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(3, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(98, 17)
        Me.LabelControl2.TabIndex = 23
        Me.LabelControl2.Text = "Temperature"
        '
        'climatic_mode
        '
        Me.climatic_mode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.climatic_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.climatic_mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.climatic_mode.FormattingEnabled = True
        Me.climatic_mode.Location = New System.Drawing.Point(116, 2)
        Me.climatic_mode.Margin = New System.Windows.Forms.Padding(2)
        Me.climatic_mode.Name = "climatic_mode"
        Me.climatic_mode.Size = New System.Drawing.Size(333, 21)
        Me.climatic_mode.TabIndex = 28
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CalcEdit1, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelControl5, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(117, 59)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(331, 27)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'CalcEdit1
        '
        Me.CalcEdit1.EditValue = New Decimal(New Integer() {25, 0, 0, 0})
        Me.CalcEdit1.Location = New System.Drawing.Point(193, 3)
        Me.CalcEdit1.Name = "CalcEdit1"
        Me.CalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit1.Size = New System.Drawing.Size(99, 20)
        Me.CalcEdit1.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(168, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl5.TabIndex = 24
        Me.LabelControl5.Text = "°C"
        '
        'TrackBarControl1
        '
        Me.TrackBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarControl1.EditValue = 25
        Me.TrackBarControl1.Location = New System.Drawing.Point(117, 30)
        Me.TrackBarControl1.Name = "TrackBarControl1"
        Me.TrackBarControl1.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackBarControl1.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TrackBarControl1.Properties.Maximum = 60
        Me.TrackBarControl1.Properties.Minimum = 15
        Me.TrackBarControl1.Size = New System.Drawing.Size(331, 23)
        Me.TrackBarControl1.TabIndex = 32
        Me.TrackBarControl1.Value = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(116, 120)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(333, 43)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "WARNING!!! Water in the device can cause severe damages please use override dew p" &
    "oint limit only in controlled atmosphere"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(3, 190)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(98, 12)
        Me.LabelControl4.TabIndex = 41
        Me.LabelControl4.Text = "Ambient T"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(3, 214)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(98, 12)
        Me.LabelControl3.TabIndex = 42
        Me.LabelControl3.Text = "Delay Line T"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(3, 239)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(98, 12)
        Me.LabelControl6.TabIndex = 43
        Me.LabelControl6.Text = "Humidity"
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(3, 289)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(98, 12)
        Me.LabelControl8.TabIndex = 45
        Me.LabelControl8.Text = "Peltier Power"
        '
        'Tambient
        '
        Me.Tambient.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tambient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tambient.Location = New System.Drawing.Point(116, 187)
        Me.Tambient.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tambient.Name = "Tambient"
        Me.Tambient.Size = New System.Drawing.Size(333, 24)
        Me.Tambient.TabIndex = 46
        Me.Tambient.Text = "27,2 °C"
        Me.Tambient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tline
        '
        Me.Tline.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tline.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tline.Location = New System.Drawing.Point(116, 211)
        Me.Tline.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Tline.Name = "Tline"
        Me.Tline.Size = New System.Drawing.Size(333, 25)
        Me.Tline.TabIndex = 47
        Me.Tline.Text = "33,6 °C"
        Me.Tline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Hval
        '
        Me.Hval.BackColor = System.Drawing.Color.Goldenrod
        Me.Hval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Hval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hval.Location = New System.Drawing.Point(116, 236)
        Me.Hval.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Hval.Name = "Hval"
        Me.Hval.Size = New System.Drawing.Size(333, 26)
        Me.Hval.TabIndex = 48
        Me.Hval.Text = "23%"
        Me.Hval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dpoint
        '
        Me.Dpoint.BackColor = System.Drawing.Color.Magenta
        Me.Dpoint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dpoint.Location = New System.Drawing.Point(116, 262)
        Me.Dpoint.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Dpoint.Name = "Dpoint"
        Me.Dpoint.Size = New System.Drawing.Size(333, 24)
        Me.Dpoint.TabIndex = 49
        Me.Dpoint.Text = "13,7 °C"
        Me.Dpoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PDC
        '
        Me.PDC.BackColor = System.Drawing.Color.RoyalBlue
        Me.PDC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PDC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PDC.Location = New System.Drawing.Point(116, 286)
        Me.PDC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.PDC.Name = "PDC"
        Me.PDC.Size = New System.Drawing.Size(333, 23)
        Me.PDC.TabIndex = 50
        Me.PDC.Text = "0 %"
        Me.PDC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TemperatureCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "TemperatureCtrl"
        Me.Size = New System.Drawing.Size(451, 317)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents climatic_mode As ComboBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents CalcEdit1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl1 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents Label6 As Label
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Tambient As Label
    Friend WithEvents Tline As Label
    Friend WithEvents Hval As Label
    Friend WithEvents Dpoint As Label
    Friend WithEvents PDC As Label
End Class
