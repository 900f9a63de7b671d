<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calibration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.CH1_0 = New System.Windows.Forms.RadioButton()
        Me.CH1_1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CH1v_3 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CH1v_2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CH1v_1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CH1v_0 = New DevExpress.XtraEditors.TextEdit()
        Me.CH1_2 = New System.Windows.Forms.RadioButton()
        Me.CH1_3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CH2v_3 = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CH2v_2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CH2v_1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CH2v_0 = New DevExpress.XtraEditors.TextEdit()
        Me.CH2_2 = New System.Windows.Forms.RadioButton()
        Me.CH2_3 = New System.Windows.Forms.RadioButton()
        Me.CH2_0 = New System.Windows.Forms.RadioButton()
        Me.CH2_1 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.CH1v_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CH1v_2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CH1v_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CH1v_0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CH2v_3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CH2v_2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CH2v_1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CH2v_0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CH1_0
        '
        Me.CH1_0.AutoSize = True
        Me.CH1_0.Checked = True
        Me.CH1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1_0.Location = New System.Drawing.Point(19, 28)
        Me.CH1_0.Name = "CH1_0"
        Me.CH1_0.Size = New System.Drawing.Size(120, 28)
        Me.CH1_0.TabIndex = 0
        Me.CH1_0.TabStop = True
        Me.CH1_0.Text = "0 LSB (HS)"
        Me.CH1_0.UseVisualStyleBackColor = True
        '
        'CH1_1
        '
        Me.CH1_1.AutoSize = True
        Me.CH1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1_1.Location = New System.Drawing.Point(19, 74)
        Me.CH1_1.Name = "CH1_1"
        Me.CH1_1.Size = New System.Drawing.Size(160, 28)
        Me.CH1_1.TabIndex = 1
        Me.CH1_1.Text = "15000 LSB (HS)"
        Me.CH1_1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CH1v_3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CH1v_2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CH1v_1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CH1v_0)
        Me.GroupBox1.Controls.Add(Me.CH1_2)
        Me.GroupBox1.Controls.Add(Me.CH1_3)
        Me.GroupBox1.Controls.Add(Me.CH1_0)
        Me.GroupBox1.Controls.Add(Me.CH1_1)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 218)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Voltage Calibration (CH1)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(391, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 29)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "mV"
        '
        'CH1v_3
        '
        Me.CH1v_3.Location = New System.Drawing.Point(239, 159)
        Me.CH1v_3.Name = "CH1v_3"
        Me.CH1v_3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1v_3.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH1v_3.Properties.Appearance.Options.UseFont = True
        Me.CH1v_3.Properties.Appearance.Options.UseForeColor = True
        Me.CH1v_3.Size = New System.Drawing.Size(148, 36)
        Me.CH1v_3.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(391, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 29)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "mV"
        '
        'CH1v_2
        '
        Me.CH1v_2.Location = New System.Drawing.Point(239, 115)
        Me.CH1v_2.Name = "CH1v_2"
        Me.CH1v_2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1v_2.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH1v_2.Properties.Appearance.Options.UseFont = True
        Me.CH1v_2.Properties.Appearance.Options.UseForeColor = True
        Me.CH1v_2.Size = New System.Drawing.Size(148, 36)
        Me.CH1v_2.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(391, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 29)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "mV"
        '
        'CH1v_1
        '
        Me.CH1v_1.Location = New System.Drawing.Point(239, 68)
        Me.CH1v_1.Name = "CH1v_1"
        Me.CH1v_1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1v_1.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH1v_1.Properties.Appearance.Options.UseFont = True
        Me.CH1v_1.Properties.Appearance.Options.UseForeColor = True
        Me.CH1v_1.Size = New System.Drawing.Size(148, 36)
        Me.CH1v_1.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(391, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 29)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "mV"
        '
        'CH1v_0
        '
        Me.CH1v_0.Location = New System.Drawing.Point(239, 22)
        Me.CH1v_0.Name = "CH1v_0"
        Me.CH1v_0.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1v_0.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH1v_0.Properties.Appearance.Options.UseFont = True
        Me.CH1v_0.Properties.Appearance.Options.UseForeColor = True
        Me.CH1v_0.Size = New System.Drawing.Size(148, 36)
        Me.CH1v_0.TabIndex = 4
        '
        'CH1_2
        '
        Me.CH1_2.AutoSize = True
        Me.CH1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1_2.Location = New System.Drawing.Point(19, 121)
        Me.CH1_2.Name = "CH1_2"
        Me.CH1_2.Size = New System.Drawing.Size(121, 28)
        Me.CH1_2.TabIndex = 2
        Me.CH1_2.Text = "0 LSB (HV)"
        Me.CH1_2.UseVisualStyleBackColor = True
        '
        'CH1_3
        '
        Me.CH1_3.AutoSize = True
        Me.CH1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH1_3.Location = New System.Drawing.Point(19, 165)
        Me.CH1_3.Name = "CH1_3"
        Me.CH1_3.Size = New System.Drawing.Size(161, 28)
        Me.CH1_3.TabIndex = 3
        Me.CH1_3.Text = "15000 LSB (HV)"
        Me.CH1_3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.CH2v_3)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.CH2v_2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.CH2v_1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.CH2v_0)
        Me.GroupBox2.Controls.Add(Me.CH2_2)
        Me.GroupBox2.Controls.Add(Me.CH2_3)
        Me.GroupBox2.Controls.Add(Me.CH2_0)
        Me.GroupBox2.Controls.Add(Me.CH2_1)
        Me.GroupBox2.Location = New System.Drawing.Point(26, 272)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(449, 218)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Voltage Calibration (CH2)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(391, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 29)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "mV"
        '
        'CH2v_3
        '
        Me.CH2v_3.Location = New System.Drawing.Point(239, 159)
        Me.CH2v_3.Name = "CH2v_3"
        Me.CH2v_3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2v_3.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH2v_3.Properties.Appearance.Options.UseFont = True
        Me.CH2v_3.Properties.Appearance.Options.UseForeColor = True
        Me.CH2v_3.Size = New System.Drawing.Size(148, 36)
        Me.CH2v_3.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(391, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 29)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "mV"
        '
        'CH2v_2
        '
        Me.CH2v_2.Location = New System.Drawing.Point(239, 115)
        Me.CH2v_2.Name = "CH2v_2"
        Me.CH2v_2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2v_2.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH2v_2.Properties.Appearance.Options.UseFont = True
        Me.CH2v_2.Properties.Appearance.Options.UseForeColor = True
        Me.CH2v_2.Size = New System.Drawing.Size(148, 36)
        Me.CH2v_2.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(391, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 29)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "mV"
        '
        'CH2v_1
        '
        Me.CH2v_1.Location = New System.Drawing.Point(239, 68)
        Me.CH2v_1.Name = "CH2v_1"
        Me.CH2v_1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2v_1.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH2v_1.Properties.Appearance.Options.UseFont = True
        Me.CH2v_1.Properties.Appearance.Options.UseForeColor = True
        Me.CH2v_1.Size = New System.Drawing.Size(148, 36)
        Me.CH2v_1.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(391, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 29)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "mV"
        '
        'CH2v_0
        '
        Me.CH2v_0.Location = New System.Drawing.Point(239, 22)
        Me.CH2v_0.Name = "CH2v_0"
        Me.CH2v_0.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2v_0.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CH2v_0.Properties.Appearance.Options.UseFont = True
        Me.CH2v_0.Properties.Appearance.Options.UseForeColor = True
        Me.CH2v_0.Size = New System.Drawing.Size(148, 36)
        Me.CH2v_0.TabIndex = 4
        '
        'CH2_2
        '
        Me.CH2_2.AutoSize = True
        Me.CH2_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2_2.Location = New System.Drawing.Point(19, 121)
        Me.CH2_2.Name = "CH2_2"
        Me.CH2_2.Size = New System.Drawing.Size(121, 28)
        Me.CH2_2.TabIndex = 2
        Me.CH2_2.Text = "0 LSB (HV)"
        Me.CH2_2.UseVisualStyleBackColor = True
        '
        'CH2_3
        '
        Me.CH2_3.AutoSize = True
        Me.CH2_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2_3.Location = New System.Drawing.Point(19, 165)
        Me.CH2_3.Name = "CH2_3"
        Me.CH2_3.Size = New System.Drawing.Size(161, 28)
        Me.CH2_3.TabIndex = 3
        Me.CH2_3.Text = "15000 LSB (HV)"
        Me.CH2_3.UseVisualStyleBackColor = True
        '
        'CH2_0
        '
        Me.CH2_0.AutoSize = True
        Me.CH2_0.Checked = True
        Me.CH2_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2_0.Location = New System.Drawing.Point(19, 28)
        Me.CH2_0.Name = "CH2_0"
        Me.CH2_0.Size = New System.Drawing.Size(120, 28)
        Me.CH2_0.TabIndex = 0
        Me.CH2_0.TabStop = True
        Me.CH2_0.Text = "0 LSB (HS)"
        Me.CH2_0.UseVisualStyleBackColor = True
        '
        'CH2_1
        '
        Me.CH2_1.AutoSize = True
        Me.CH2_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CH2_1.Location = New System.Drawing.Point(19, 74)
        Me.CH2_1.Name = "CH2_1"
        Me.CH2_1.Size = New System.Drawing.Size(160, 28)
        Me.CH2_1.TabIndex = 1
        Me.CH2_1.Text = "15000 LSB (HS)"
        Me.CH2_1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.save1
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(263, 507)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(212, 51)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "SAVE ON FLASH"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Calibration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 570)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MinimizeBox = False
        Me.Name = "Calibration"
        Me.Text = "Calibration Tool"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CH1v_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CH1v_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CH1v_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CH1v_0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CH2v_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CH2v_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CH2v_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CH2v_0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CH1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents CH1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CH1v_3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CH1v_1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CH1v_0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CH1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents CH1_3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CH2v_3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CH2v_2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CH2v_1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CH2v_0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CH2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents CH2_3 As System.Windows.Forms.RadioButton
    Friend WithEvents CH2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents CH2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CH1v_2 As DevExpress.XtraEditors.TextEdit
End Class
