<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DecaySelector
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DGW3 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Activity = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.eres = New System.Windows.Forms.NumericUpDown()
        Me.emaxeq = New System.Windows.Forms.NumericUpDown()
        Me.emineq = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DGW2 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DGW1 = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.nome = New System.Windows.Forms.Label()
        CType(Me.DGW3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Activity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emaxeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emineq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGW2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGW1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Maroon
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(394, 550)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(213, 57)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "LEGEND" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "I: Activity" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "I (edit): Acrivity editable c" & _
    "olumn"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(654, 595)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 28)
        Me.Button5.TabIndex = 124
        Me.Button5.Text = "Close"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(654, 548)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 28)
        Me.Button4.TabIndex = 123
        Me.Button4.Text = "Import"
        Me.ToolTip1.SetToolTip(Me.Button4, "Import current lines in the spectrum")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'DGW3
        '
        Me.DGW3.AllowUserToAddRows = False
        Me.DGW3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGW3.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGW3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW3.Location = New System.Drawing.Point(762, 97)
        Me.DGW3.Margin = New System.Windows.Forms.Padding(4)
        Me.DGW3.Name = "DGW3"
        Me.DGW3.RowHeadersVisible = False
        Me.DGW3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW3.Size = New System.Drawing.Size(501, 423)
        Me.DGW3.TabIndex = 122
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(18, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 24)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Gamma Ray"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 63)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(284, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Increase/decrease relative intensity off all lines"
        '
        'Activity
        '
        Me.Activity.DecimalPlaces = 1
        Me.Activity.Location = New System.Drawing.Point(155, 27)
        Me.Activity.Margin = New System.Windows.Forms.Padding(4)
        Me.Activity.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Activity.Name = "Activity"
        Me.Activity.Size = New System.Drawing.Size(89, 23)
        Me.Activity.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Activity, "Relative activity of current isotope in respect of already imported lines")
        Me.Activity.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Acrivity (%)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Activity)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(23, 528)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(347, 95)
        Me.GroupBox2.TabIndex = 121
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Import Settings"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(654, 133)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 120
        Me.Button2.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.Button2, "Remove selected lines")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(654, 97)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 119
        Me.Button1.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.Button1, "Add selected lines")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(756, 70)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(233, 24)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Output Complex Spectrum"
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Maroon
        Me.Button3.Location = New System.Drawing.Point(279, 57)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Auto Limit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'eres
        '
        Me.eres.DecimalPlaces = 1
        Me.eres.Location = New System.Drawing.Point(123, 60)
        Me.eres.Margin = New System.Windows.Forms.Padding(4)
        Me.eres.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.eres.Name = "eres"
        Me.eres.Size = New System.Drawing.Size(89, 23)
        Me.eres.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.eres, "Set the same resolution to all energies in the final spectrum")
        '
        'emaxeq
        '
        Me.emaxeq.DecimalPlaces = 3
        Me.emaxeq.Location = New System.Drawing.Point(372, 25)
        Me.emaxeq.Margin = New System.Windows.Forms.Padding(4)
        Me.emaxeq.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.emaxeq.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.emaxeq.Name = "emaxeq"
        Me.emaxeq.Size = New System.Drawing.Size(89, 23)
        Me.emaxeq.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.emaxeq, "Energy in KeV corresponding to 2V level of the output")
        '
        'emineq
        '
        Me.emineq.DecimalPlaces = 3
        Me.emineq.Location = New System.Drawing.Point(123, 23)
        Me.emineq.Margin = New System.Windows.Forms.Padding(4)
        Me.emineq.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.emineq.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.emineq.Name = "emineq"
        Me.emineq.Size = New System.Drawing.Size(89, 23)
        Me.emineq.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.emineq, "Energy in KeV corresponding to 0V level of the output")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 63)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 17)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Resolution(eV)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(275, 27)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "KeV --> 2V"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "KeV --> 0V"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.eres)
        Me.GroupBox1.Controls.Add(Me.emaxeq)
        Me.GroupBox1.Controls.Add(Me.emineq)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(762, 528)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(509, 95)
        Me.GroupBox1.TabIndex = 117
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Import Settings"
        '
        'DGW2
        '
        Me.DGW2.AllowUserToAddRows = False
        Me.DGW2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGW2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGW2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW2.Location = New System.Drawing.Point(342, 97)
        Me.DGW2.Margin = New System.Windows.Forms.Padding(4)
        Me.DGW2.Name = "DGW2"
        Me.DGW2.RowHeadersVisible = False
        Me.DGW2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW2.Size = New System.Drawing.Size(304, 423)
        Me.DGW2.TabIndex = 116
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(342, 70)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "X-Rays"
        '
        'DGW1
        '
        Me.DGW1.AllowUserToAddRows = False
        Me.DGW1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGW1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGW1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW1.Location = New System.Drawing.Point(23, 97)
        Me.DGW1.Margin = New System.Windows.Forms.Padding(4)
        Me.DGW1.Name = "DGW1"
        Me.DGW1.RowHeadersVisible = False
        Me.DGW1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW1.Size = New System.Drawing.Size(311, 423)
        Me.DGW1.TabIndex = 114
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        Me.ToolTip1.AutoPopDelay = 6000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 20
        '
        'nome
        '
        Me.nome.AutoSize = True
        Me.nome.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome.ForeColor = System.Drawing.Color.White
        Me.nome.Location = New System.Drawing.Point(18, 15)
        Me.nome.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.nome.Name = "nome"
        Me.nome.Size = New System.Drawing.Size(98, 41)
        Me.nome.TabIndex = 112
        Me.nome.Text = "nome"
        '
        'DecaySelector
        '
        Me.Appearance.BackColor = System.Drawing.Color.DarkRed
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1288, 639)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DGW3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DGW2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DGW1)
        Me.Controls.Add(Me.nome)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.LookAndFeel.SkinName = "Office 2013"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximizeBox = False
        Me.Name = "DecaySelector"
        Me.Text = "Decay Selector"
        CType(Me.DGW3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Activity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emaxeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emineq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DGW2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DGW3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Activity As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents eres As System.Windows.Forms.NumericUpDown
    Friend WithEvents emaxeq As System.Windows.Forms.NumericUpDown
    Friend WithEvents emineq As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DGW2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DGW1 As System.Windows.Forms.DataGridView
    Friend WithEvents nome As System.Windows.Forms.Label
End Class
