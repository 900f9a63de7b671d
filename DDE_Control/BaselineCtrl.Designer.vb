<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaselineCtrl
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TrackBarControl3 = New DevExpress.XtraEditors.TrackBarControl()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEdit5 = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.TrackBarControl4 = New DevExpress.XtraEditors.TrackBarControl()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEdit7 = New DevExpress.XtraEditors.CalcEdit()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TrackBarControl1 = New DevExpress.XtraEditors.TrackBarControl()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEdit2 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEdit4 = New DevExpress.XtraEditors.CalcEdit()
        Me.drift_mode = New System.Windows.Forms.ComboBox()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TrackBarControl2 = New DevExpress.XtraEditors.TrackBarControl()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEdit1 = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEdit3 = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.Pego1 = New Gigasoft.ProEssentials.Pesgo()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.TrackBarControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.CalcEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.CalcEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.TrackBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.CalcEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarControl2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Pego1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelControl6, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 249.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(451, 598)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.LabelControl7, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TrackBarControl3, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LabelControl13, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TrackBarControl4, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel7, 1, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 463)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(445, 132)
        Me.TableLayoutPanel5.TabIndex = 29
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl7.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(89, 24)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "Slow Interpolation"
        '
        'TrackBarControl3
        '
        Me.TrackBarControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarControl3.EditValue = Nothing
        Me.TrackBarControl3.Location = New System.Drawing.Point(98, 3)
        Me.TrackBarControl3.Name = "TrackBarControl3"
        Me.TrackBarControl3.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackBarControl3.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TrackBarControl3.Properties.Maximum = 25
        Me.TrackBarControl3.Size = New System.Drawing.Size(344, 24)
        Me.TrackBarControl3.TabIndex = 16
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.LabelControl12, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.CalcEdit5, 3, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(98, 33)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(344, 24)
        Me.TableLayoutPanel6.TabIndex = 21
        '
        'LabelControl12
        '
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl12.Location = New System.Drawing.Point(162, 3)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(45, 18)
        Me.LabelControl12.TabIndex = 23
        Me.LabelControl12.Text = "ratio"
        '
        'CalcEdit5
        '
        Me.CalcEdit5.Location = New System.Drawing.Point(213, 3)
        Me.CalcEdit5.Name = "CalcEdit5"
        Me.CalcEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit5.Size = New System.Drawing.Size(100, 20)
        Me.CalcEdit5.TabIndex = 24
        '
        'LabelControl13
        '
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(3, 63)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl13.TabIndex = 32
        Me.LabelControl13.Text = "Fast Interpolation"
        '
        'TrackBarControl4
        '
        Me.TrackBarControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarControl4.EditValue = Nothing
        Me.TrackBarControl4.Location = New System.Drawing.Point(98, 63)
        Me.TrackBarControl4.Name = "TrackBarControl4"
        Me.TrackBarControl4.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackBarControl4.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TrackBarControl4.Properties.Maximum = 25
        Me.TrackBarControl4.Size = New System.Drawing.Size(344, 24)
        Me.TrackBarControl4.TabIndex = 33
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.LabelControl15, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.CalcEdit7, 3, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(98, 93)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(344, 25)
        Me.TableLayoutPanel7.TabIndex = 34
        '
        'LabelControl15
        '
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl15.Location = New System.Drawing.Point(160, 3)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 19)
        Me.LabelControl15.TabIndex = 23
        Me.LabelControl15.Text = "ratio"
        '
        'CalcEdit7
        '
        Me.CalcEdit7.Location = New System.Drawing.Point(214, 3)
        Me.CalcEdit7.Name = "CalcEdit7"
        Me.CalcEdit7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit7.Size = New System.Drawing.Size(100, 20)
        Me.CalcEdit7.TabIndex = 24
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LabelControl2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelControl1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TrackBarControl1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.drift_mode, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LabelControl3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TrackBarControl2, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(445, 155)
        Me.TableLayoutPanel2.TabIndex = 28
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(3, 33)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 24)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Minimum"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 24)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Drift Mode"
        '
        'TrackBarControl1
        '
        Me.TrackBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarControl1.EditValue = Nothing
        Me.TrackBarControl1.Location = New System.Drawing.Point(97, 33)
        Me.TrackBarControl1.Name = "TrackBarControl1"
        Me.TrackBarControl1.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackBarControl1.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TrackBarControl1.Properties.Maximum = 25
        Me.TrackBarControl1.Size = New System.Drawing.Size(345, 24)
        Me.TrackBarControl1.TabIndex = 16
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LabelControl4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelControl11, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CalcEdit2, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CalcEdit4, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(97, 63)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(345, 24)
        Me.TableLayoutPanel3.TabIndex = 21
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(19, 17)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "V"
        '
        'LabelControl11
        '
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(175, 3)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(19, 17)
        Me.LabelControl11.TabIndex = 23
        Me.LabelControl11.Text = "LSB"
        '
        'CalcEdit2
        '
        Me.CalcEdit2.Location = New System.Drawing.Point(200, 3)
        Me.CalcEdit2.Name = "CalcEdit2"
        Me.CalcEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit2.Size = New System.Drawing.Size(100, 20)
        Me.CalcEdit2.TabIndex = 24
        '
        'CalcEdit4
        '
        Me.CalcEdit4.Location = New System.Drawing.Point(28, 3)
        Me.CalcEdit4.Name = "CalcEdit4"
        Me.CalcEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit4.Size = New System.Drawing.Size(100, 20)
        Me.CalcEdit4.TabIndex = 25
        '
        'drift_mode
        '
        Me.drift_mode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.drift_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drift_mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.drift_mode.FormattingEnabled = True
        Me.drift_mode.Location = New System.Drawing.Point(96, 2)
        Me.drift_mode.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.drift_mode.Name = "drift_mode"
        Me.drift_mode.Size = New System.Drawing.Size(347, 21)
        Me.drift_mode.TabIndex = 31
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(3, 93)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(88, 23)
        Me.LabelControl3.TabIndex = 32
        Me.LabelControl3.Text = "Maximum"
        '
        'TrackBarControl2
        '
        Me.TrackBarControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarControl2.EditValue = Nothing
        Me.TrackBarControl2.Location = New System.Drawing.Point(97, 93)
        Me.TrackBarControl2.Name = "TrackBarControl2"
        Me.TrackBarControl2.Properties.LabelAppearance.Options.UseTextOptions = True
        Me.TrackBarControl2.Properties.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TrackBarControl2.Properties.Maximum = 25
        Me.TrackBarControl2.Size = New System.Drawing.Size(345, 24)
        Me.TrackBarControl2.TabIndex = 33
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LabelControl5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelControl8, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CalcEdit1, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CalcEdit3, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(97, 123)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(345, 29)
        Me.TableLayoutPanel4.TabIndex = 34
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(19, 17)
        Me.LabelControl5.TabIndex = 26
        Me.LabelControl5.Text = "V"
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(175, 3)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(19, 17)
        Me.LabelControl8.TabIndex = 23
        Me.LabelControl8.Text = "LSB"
        '
        'CalcEdit1
        '
        Me.CalcEdit1.Location = New System.Drawing.Point(200, 3)
        Me.CalcEdit1.Name = "CalcEdit1"
        Me.CalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit1.Size = New System.Drawing.Size(100, 20)
        Me.CalcEdit1.TabIndex = 24
        '
        'CalcEdit3
        '
        Me.CalcEdit3.Location = New System.Drawing.Point(28, 3)
        Me.CalcEdit3.Name = "CalcEdit3"
        Me.CalcEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEdit3.Size = New System.Drawing.Size(100, 20)
        Me.CalcEdit3.TabIndex = 25
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.SimpleButton7)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(3, 433)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(445, 24)
        Me.PanelControl3.TabIndex = 26
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton7.Location = New System.Drawing.Point(363, 0)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton7.TabIndex = 26
        Me.SimpleButton7.Text = "Editor"
        '
        'Pego1
        '
        Me.Pego1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pego1.Location = New System.Drawing.Point(3, 184)
        Me.Pego1.Name = "Pego1"
        Me.Pego1.Size = New System.Drawing.Size(445, 243)
        Me.Pego1.TabIndex = 24
        Me.Pego1.Text = "Pesgo1"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(3, 164)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(170, 14)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Baseline Shape"
        '
        'BaselineCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "BaselineCtrl"
        Me.Size = New System.Drawing.Size(451, 598)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.TrackBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.CalcEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.CalcEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.TrackBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.CalcEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.CalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl1 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEdit2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEdit4 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents drift_mode As ComboBox
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pego1 As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl3 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEdit5 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl4 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEdit7 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrackBarControl2 As DevExpress.XtraEditors.TrackBarControl
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEdit1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEdit3 As DevExpress.XtraEditors.CalcEdit
End Class
