<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DigitalIOCtrl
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.din1_mode = New System.Windows.Forms.ComboBox()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.din2_mode = New System.Windows.Forms.ComboBox()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dout1_mode = New System.Windows.Forms.ComboBox()
        Me.CalcEdit1 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEdit2 = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dout2_mode = New System.Windows.Forms.ComboBox()
        Me.CalcEdit3 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEdit4 = New DevExpress.XtraEditors.CalcEdit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl3, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.din1_mode, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.din2_mode, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl6, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dout1_mode, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CalcEdit1, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CalcEdit2, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl7, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.dout2_mode, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CalcEdit3, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.CalcEdit4, 3, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(451, 160)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(83, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(142, 24)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Mode"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(231, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 24)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Pulse Length"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl3.Location = New System.Drawing.Point(342, 3)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(105, 24)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Delay"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl4.Location = New System.Drawing.Point(3, 33)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(74, 24)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "IN 1"
        '
        'din1_mode
        '
        Me.din1_mode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.din1_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.din1_mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.din1_mode.FormattingEnabled = True
        Me.din1_mode.Location = New System.Drawing.Point(82, 32)
        Me.din1_mode.Margin = New System.Windows.Forms.Padding(2)
        Me.din1_mode.Name = "din1_mode"
        Me.din1_mode.Size = New System.Drawing.Size(144, 21)
        Me.din1_mode.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl5.Location = New System.Drawing.Point(3, 63)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 24)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "IN 2"
        '
        'din2_mode
        '
        Me.din2_mode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.din2_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.din2_mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.din2_mode.FormattingEnabled = True
        Me.din2_mode.Location = New System.Drawing.Point(82, 62)
        Me.din2_mode.Margin = New System.Windows.Forms.Padding(2)
        Me.din2_mode.Name = "din2_mode"
        Me.din2_mode.Size = New System.Drawing.Size(144, 21)
        Me.din2_mode.TabIndex = 7
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl6.Location = New System.Drawing.Point(3, 93)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(74, 24)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "OUT 1"
        '
        'dout1_mode
        '
        Me.dout1_mode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dout1_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dout1_mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dout1_mode.FormattingEnabled = True
        Me.dout1_mode.Location = New System.Drawing.Point(82, 92)
        Me.dout1_mode.Margin = New System.Windows.Forms.Padding(2)
        Me.dout1_mode.Name = "dout1_mode"
        Me.dout1_mode.Size = New System.Drawing.Size(144, 21)
        Me.dout1_mode.TabIndex = 9
        '
        'CalcEdit1
        '
        Me.CalcEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalcEdit1.Location = New System.Drawing.Point(231, 93)
        Me.CalcEdit1.Name = "CalcEdit1"
        Me.CalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit1.Properties.ValidateOnEnterKey = True
        Me.CalcEdit1.Size = New System.Drawing.Size(105, 20)
        Me.CalcEdit1.TabIndex = 10
        '
        'CalcEdit2
        '
        Me.CalcEdit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalcEdit2.Location = New System.Drawing.Point(342, 93)
        Me.CalcEdit2.Name = "CalcEdit2"
        Me.CalcEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit2.Properties.ValidateOnEnterKey = True
        Me.CalcEdit2.Size = New System.Drawing.Size(105, 20)
        Me.CalcEdit2.TabIndex = 11
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl7.Location = New System.Drawing.Point(3, 123)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(74, 24)
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "OUT 2"
        '
        'dout2_mode
        '
        Me.dout2_mode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dout2_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dout2_mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dout2_mode.FormattingEnabled = True
        Me.dout2_mode.Location = New System.Drawing.Point(82, 122)
        Me.dout2_mode.Margin = New System.Windows.Forms.Padding(2)
        Me.dout2_mode.Name = "dout2_mode"
        Me.dout2_mode.Size = New System.Drawing.Size(144, 21)
        Me.dout2_mode.TabIndex = 13
        '
        'CalcEdit3
        '
        Me.CalcEdit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalcEdit3.Location = New System.Drawing.Point(231, 123)
        Me.CalcEdit3.Name = "CalcEdit3"
        Me.CalcEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit3.Properties.ValidateOnEnterKey = True
        Me.CalcEdit3.Size = New System.Drawing.Size(105, 20)
        Me.CalcEdit3.TabIndex = 14
        '
        'CalcEdit4
        '
        Me.CalcEdit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalcEdit4.Location = New System.Drawing.Point(342, 123)
        Me.CalcEdit4.Name = "CalcEdit4"
        Me.CalcEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit4.Properties.ValidateOnEnterKey = True
        Me.CalcEdit4.Size = New System.Drawing.Size(105, 20)
        Me.CalcEdit4.TabIndex = 15
        '
        'DigitalIOCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "DigitalIOCtrl"
        Me.Size = New System.Drawing.Size(451, 160)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents din1_mode As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents din2_mode As System.Windows.Forms.ComboBox
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dout1_mode As System.Windows.Forms.ComboBox
    Friend WithEvents CalcEdit1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEdit2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dout2_mode As System.Windows.Forms.ComboBox
    Friend WithEvents CalcEdit3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEdit4 As DevExpress.XtraEditors.CalcEdit
End Class
