<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WG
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
        Me.components = New System.ComponentModel.Container()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ARS = New System.Windows.Forms.ComboBox()
        Me.ARN = New System.Windows.Forms.NumericUpDown()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.clampw1 = New System.Windows.Forms.Label()
        Me.OutputFilter1 = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.W_p_dc = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CHA_M_D = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.W_p_falling = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.W_p_edge = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.W_p_simmetry = New System.Windows.Forms.NumericUpDown()
        Me.W_p_phase = New System.Windows.Forms.NumericUpDown()
        Me.phaselabel = New System.Windows.Forms.Label()
        Me.W_p_autophase = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.W_p_freq = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.W_p_offset = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.w_p_amp = New System.Windows.Forms.NumericUpDown()
        Me.W_dc = New System.Windows.Forms.Button()
        Me.W_noise = New System.Windows.Forms.Button()
        Me.W_sinc = New System.Windows.Forms.Button()
        Me.W_pulse = New System.Windows.Forms.Button()
        Me.W_saw = New System.Windows.Forms.Button()
        Me.W_ramp = New System.Windows.Forms.Button()
        Me.W_square = New System.Windows.Forms.Button()
        Me.W_sin = New System.Windows.Forms.Button()
        Me.CHA_M_W = New System.Windows.Forms.RadioButton()
        Me.CHAWAVE = New Gigasoft.ProEssentials.Pesgo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CHA_GAIN = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CHA_CLKPERSTEP = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CHAFILE = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CHA_M_F = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ARN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_dc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_falling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_edge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_simmetry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_phase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_freq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W_p_offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.w_p_amp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHA_GAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHA_CLKPERSTEP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button6.Location = New System.Drawing.Point(256, 815)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(43, 23)
        Me.Button6.TabIndex = 203
        Me.Button6.Text = "1M"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Button7.Location = New System.Drawing.Point(207, 815)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(43, 23)
        Me.Button7.TabIndex = 202
        Me.Button7.Text = "50R"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(37, 820)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 13)
        Me.Label28.TabIndex = 201
        Me.Label28.Text = "Load"
        '
        'ARS
        '
        Me.ARS.FormattingEnabled = True
        Me.ARS.Location = New System.Drawing.Point(158, 817)
        Me.ARS.Name = "ARS"
        Me.ARS.Size = New System.Drawing.Size(40, 21)
        Me.ARS.TabIndex = 200
        '
        'ARN
        '
        Me.ARN.DecimalPlaces = 1
        Me.ARN.Location = New System.Drawing.Point(77, 818)
        Me.ARN.Margin = New System.Windows.Forms.Padding(2)
        Me.ARN.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ARN.Name = "ARN"
        Me.ARN.Size = New System.Drawing.Size(68, 20)
        Me.ARN.TabIndex = 199
        Me.ARN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ARN.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Yellow
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(224, 844)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 178
        Me.Button10.Text = "Apply"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'clampw1
        '
        Me.clampw1.BackColor = System.Drawing.Color.Red
        Me.clampw1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clampw1.ForeColor = System.Drawing.Color.Yellow
        Me.clampw1.Location = New System.Drawing.Point(222, 546)
        Me.clampw1.Name = "clampw1"
        Me.clampw1.Size = New System.Drawing.Size(65, 39)
        Me.clampw1.TabIndex = 198
        Me.clampw1.Text = "CLAMP"
        Me.clampw1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clampw1.Visible = False
        '
        'OutputFilter1
        '
        Me.OutputFilter1.AutoSize = True
        Me.OutputFilter1.Checked = True
        Me.OutputFilter1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OutputFilter1.Location = New System.Drawing.Point(35, 773)
        Me.OutputFilter1.Margin = New System.Windows.Forms.Padding(2)
        Me.OutputFilter1.Name = "OutputFilter1"
        Me.OutputFilter1.Size = New System.Drawing.Size(119, 17)
        Me.OutputFilter1.TabIndex = 197
        Me.OutputFilter1.Text = "Analog Output Filter"
        Me.OutputFilter1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(42, 743)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(236, 13)
        Me.Label31.TabIndex = 196
        Me.Label31.Text = "All operation MUST be confirm by pressing Apply"
        '
        'W_p_dc
        '
        Me.W_p_dc.DecimalPlaces = 2
        Me.W_p_dc.Location = New System.Drawing.Point(245, 692)
        Me.W_p_dc.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_dc.Name = "W_p_dc"
        Me.W_p_dc.Size = New System.Drawing.Size(52, 20)
        Me.W_p_dc.TabIndex = 195
        Me.W_p_dc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.W_p_dc.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(202, 694)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 13)
        Me.Label20.TabIndex = 194
        Me.Label20.Text = "DC (%)"
        '
        'CHA_M_D
        '
        Me.CHA_M_D.AutoSize = True
        Me.CHA_M_D.Checked = True
        Me.CHA_M_D.Location = New System.Drawing.Point(27, 25)
        Me.CHA_M_D.Margin = New System.Windows.Forms.Padding(2)
        Me.CHA_M_D.Name = "CHA_M_D"
        Me.CHA_M_D.Size = New System.Drawing.Size(65, 17)
        Me.CHA_M_D.TabIndex = 158
        Me.CHA_M_D.TabStop = True
        Me.CHA_M_D.Text = "DC - 0 V"
        Me.CHA_M_D.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(72, 718)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 193
        Me.Label19.Text = "Falling (%)"
        '
        'W_p_falling
        '
        Me.W_p_falling.DecimalPlaces = 2
        Me.W_p_falling.Location = New System.Drawing.Point(130, 716)
        Me.W_p_falling.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_falling.Name = "W_p_falling"
        Me.W_p_falling.Size = New System.Drawing.Size(68, 20)
        Me.W_p_falling.TabIndex = 192
        Me.W_p_falling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(30, 694)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 13)
        Me.Label18.TabIndex = 191
        Me.Label18.Text = "EDGE    Rising (%)"
        '
        'W_p_edge
        '
        Me.W_p_edge.DecimalPlaces = 2
        Me.W_p_edge.Location = New System.Drawing.Point(130, 692)
        Me.W_p_edge.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_edge.Name = "W_p_edge"
        Me.W_p_edge.Size = New System.Drawing.Size(68, 20)
        Me.W_p_edge.TabIndex = 190
        Me.W_p_edge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 670)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 13)
        Me.Label17.TabIndex = 189
        Me.Label17.Text = "Simmetry(%)"
        '
        'W_p_simmetry
        '
        Me.W_p_simmetry.DecimalPlaces = 2
        Me.W_p_simmetry.Location = New System.Drawing.Point(130, 668)
        Me.W_p_simmetry.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_simmetry.Name = "W_p_simmetry"
        Me.W_p_simmetry.Size = New System.Drawing.Size(68, 20)
        Me.W_p_simmetry.TabIndex = 188
        Me.W_p_simmetry.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.W_p_simmetry.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'W_p_phase
        '
        Me.W_p_phase.DecimalPlaces = 2
        Me.W_p_phase.Location = New System.Drawing.Point(130, 644)
        Me.W_p_phase.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_phase.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.W_p_phase.Name = "W_p_phase"
        Me.W_p_phase.Size = New System.Drawing.Size(68, 20)
        Me.W_p_phase.TabIndex = 187
        Me.W_p_phase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'phaselabel
        '
        Me.phaselabel.AutoSize = True
        Me.phaselabel.Location = New System.Drawing.Point(30, 647)
        Me.phaselabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.phaselabel.Name = "phaselabel"
        Me.phaselabel.Size = New System.Drawing.Size(50, 13)
        Me.phaselabel.TabIndex = 186
        Me.phaselabel.Text = "Phase (°)"
        '
        'W_p_autophase
        '
        Me.W_p_autophase.AutoSize = True
        Me.W_p_autophase.Location = New System.Drawing.Point(30, 620)
        Me.W_p_autophase.Name = "W_p_autophase"
        Me.W_p_autophase.Size = New System.Drawing.Size(139, 17)
        Me.W_p_autophase.TabIndex = 185
        Me.W_p_autophase.Text = "Autophase OPTIMIZER"
        Me.W_p_autophase.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(30, 594)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 184
        Me.Label15.Text = "Frequency (Hz)"
        '
        'W_p_freq
        '
        Me.W_p_freq.DecimalPlaces = 3
        Me.W_p_freq.Location = New System.Drawing.Point(130, 592)
        Me.W_p_freq.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_freq.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.W_p_freq.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.W_p_freq.Name = "W_p_freq"
        Me.W_p_freq.Size = New System.Drawing.Size(157, 20)
        Me.W_p_freq.TabIndex = 183
        Me.W_p_freq.ThousandsSeparator = True
        Me.W_p_freq.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 570)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 182
        Me.Label13.Text = "Offset (V)"
        '
        'W_p_offset
        '
        Me.W_p_offset.DecimalPlaces = 3
        Me.W_p_offset.Location = New System.Drawing.Point(130, 568)
        Me.W_p_offset.Margin = New System.Windows.Forms.Padding(2)
        Me.W_p_offset.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.W_p_offset.Minimum = New Decimal(New Integer() {4, 0, 0, -2147483648})
        Me.W_p_offset.Name = "W_p_offset"
        Me.W_p_offset.Size = New System.Drawing.Size(68, 20)
        Me.W_p_offset.TabIndex = 181
        Me.W_p_offset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 546)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 13)
        Me.Label12.TabIndex = 180
        Me.Label12.Text = "Amplitude (Vpp)"
        '
        'w_p_amp
        '
        Me.w_p_amp.DecimalPlaces = 3
        Me.w_p_amp.Location = New System.Drawing.Point(130, 544)
        Me.w_p_amp.Margin = New System.Windows.Forms.Padding(2)
        Me.w_p_amp.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.w_p_amp.Minimum = New Decimal(New Integer() {8, 0, 0, -2147483648})
        Me.w_p_amp.Name = "w_p_amp"
        Me.w_p_amp.Size = New System.Drawing.Size(68, 20)
        Me.w_p_amp.TabIndex = 179
        Me.w_p_amp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.w_p_amp.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'W_dc
        '
        Me.W_dc.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_dc.Location = New System.Drawing.Point(139, 508)
        Me.W_dc.Name = "W_dc"
        Me.W_dc.Size = New System.Drawing.Size(48, 23)
        Me.W_dc.TabIndex = 177
        Me.W_dc.Text = "DC"
        Me.W_dc.UseVisualStyleBackColor = True
        '
        'W_noise
        '
        Me.W_noise.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_noise.Location = New System.Drawing.Point(85, 508)
        Me.W_noise.Name = "W_noise"
        Me.W_noise.Size = New System.Drawing.Size(53, 23)
        Me.W_noise.TabIndex = 176
        Me.W_noise.Text = "Noise"
        Me.W_noise.UseVisualStyleBackColor = True
        Me.W_noise.Visible = False
        '
        'W_sinc
        '
        Me.W_sinc.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_sinc.Location = New System.Drawing.Point(35, 508)
        Me.W_sinc.Name = "W_sinc"
        Me.W_sinc.Size = New System.Drawing.Size(48, 23)
        Me.W_sinc.TabIndex = 175
        Me.W_sinc.Text = "SinC"
        Me.W_sinc.UseVisualStyleBackColor = True
        '
        'W_pulse
        '
        Me.W_pulse.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_pulse.Location = New System.Drawing.Point(237, 481)
        Me.W_pulse.Name = "W_pulse"
        Me.W_pulse.Size = New System.Drawing.Size(48, 23)
        Me.W_pulse.TabIndex = 174
        Me.W_pulse.Text = "Pulse"
        Me.W_pulse.UseVisualStyleBackColor = True
        '
        'W_saw
        '
        Me.W_saw.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_saw.Location = New System.Drawing.Point(188, 481)
        Me.W_saw.Name = "W_saw"
        Me.W_saw.Size = New System.Drawing.Size(48, 23)
        Me.W_saw.TabIndex = 173
        Me.W_saw.Text = "Saw"
        Me.W_saw.UseVisualStyleBackColor = True
        '
        'W_ramp
        '
        Me.W_ramp.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_ramp.Location = New System.Drawing.Point(139, 481)
        Me.W_ramp.Name = "W_ramp"
        Me.W_ramp.Size = New System.Drawing.Size(48, 23)
        Me.W_ramp.TabIndex = 172
        Me.W_ramp.Text = "Ramp"
        Me.W_ramp.UseVisualStyleBackColor = True
        '
        'W_square
        '
        Me.W_square.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_square.Location = New System.Drawing.Point(85, 481)
        Me.W_square.Name = "W_square"
        Me.W_square.Size = New System.Drawing.Size(53, 23)
        Me.W_square.TabIndex = 171
        Me.W_square.Text = "Square"
        Me.W_square.UseVisualStyleBackColor = True
        '
        'W_sin
        '
        Me.W_sin.ForeColor = System.Drawing.Color.DodgerBlue
        Me.W_sin.Location = New System.Drawing.Point(35, 481)
        Me.W_sin.Name = "W_sin"
        Me.W_sin.Size = New System.Drawing.Size(48, 23)
        Me.W_sin.TabIndex = 170
        Me.W_sin.Text = "Sin"
        Me.W_sin.UseVisualStyleBackColor = True
        '
        'CHA_M_W
        '
        Me.CHA_M_W.AutoSize = True
        Me.CHA_M_W.Location = New System.Drawing.Point(22, 419)
        Me.CHA_M_W.Margin = New System.Windows.Forms.Padding(2)
        Me.CHA_M_W.Name = "CHA_M_W"
        Me.CHA_M_W.Size = New System.Drawing.Size(116, 17)
        Me.CHA_M_W.TabIndex = 169
        Me.CHA_M_W.Text = "Function Generator"
        Me.CHA_M_W.UseVisualStyleBackColor = True
        '
        'CHAWAVE
        '
        Me.CHAWAVE.Location = New System.Drawing.Point(12, 117)
        Me.CHAWAVE.Margin = New System.Windows.Forms.Padding(2)
        Me.CHAWAVE.Name = "CHAWAVE"
        Me.CHAWAVE.Size = New System.Drawing.Size(305, 242)
        Me.CHAWAVE.TabIndex = 168
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(213, 449)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "(%)"
        '
        'CHA_GAIN
        '
        Me.CHA_GAIN.Location = New System.Drawing.Point(142, 447)
        Me.CHA_GAIN.Margin = New System.Windows.Forms.Padding(2)
        Me.CHA_GAIN.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.CHA_GAIN.Name = "CHA_GAIN"
        Me.CHA_GAIN.Size = New System.Drawing.Size(56, 20)
        Me.CHA_GAIN.TabIndex = 166
        Me.CHA_GAIN.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 449)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Gain"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 373)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 164
        Me.Label1.Text = "Clock per step"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(213, 373)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 163
        Me.Label3.Text = "(clk cycles - 4ns)"
        '
        'CHA_CLKPERSTEP
        '
        Me.CHA_CLKPERSTEP.Location = New System.Drawing.Point(142, 373)
        Me.CHA_CLKPERSTEP.Margin = New System.Windows.Forms.Padding(2)
        Me.CHA_CLKPERSTEP.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.CHA_CLKPERSTEP.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CHA_CLKPERSTEP.Name = "CHA_CLKPERSTEP"
        Me.CHA_CLKPERSTEP.Size = New System.Drawing.Size(56, 20)
        Me.CHA_CLKPERSTEP.TabIndex = 162
        Me.CHA_CLKPERSTEP.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(30, 86)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 161
        Me.Label14.Text = "File"
        '
        'CHAFILE
        '
        Me.CHAFILE.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.CHAFILE.ForeColor = System.Drawing.SystemColors.Info
        Me.CHAFILE.Location = New System.Drawing.Point(75, 83)
        Me.CHAFILE.Margin = New System.Windows.Forms.Padding(2)
        Me.CHAFILE.Name = "CHAFILE"
        Me.CHAFILE.Size = New System.Drawing.Size(177, 20)
        Me.CHAFILE.TabIndex = 160
        '
        'Button15
        '
        Me.Button15.ForeColor = System.Drawing.SystemColors.MenuText
        Me.Button15.Location = New System.Drawing.Point(268, 83)
        Me.Button15.Margin = New System.Windows.Forms.Padding(2)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(31, 18)
        Me.Button15.TabIndex = 159
        Me.Button15.Text = "..."
        Me.Button15.UseVisualStyleBackColor = True
        '
        'CHA_M_F
        '
        Me.CHA_M_F.AutoSize = True
        Me.CHA_M_F.Location = New System.Drawing.Point(27, 49)
        Me.CHA_M_F.Margin = New System.Windows.Forms.Padding(2)
        Me.CHA_M_F.Name = "CHA_M_F"
        Me.CHA_M_F.Size = New System.Drawing.Size(92, 17)
        Me.CHA_M_F.TabIndex = 157
        Me.CHA_M_F.Text = "Arbitrary wave"
        Me.CHA_M_F.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300
        '
        'WG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.ARS)
        Me.Controls.Add(Me.ARN)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.clampw1)
        Me.Controls.Add(Me.OutputFilter1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.W_p_dc)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.CHA_M_D)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.W_p_falling)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.W_p_edge)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.W_p_simmetry)
        Me.Controls.Add(Me.W_p_phase)
        Me.Controls.Add(Me.phaselabel)
        Me.Controls.Add(Me.W_p_autophase)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.W_p_freq)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.W_p_offset)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.w_p_amp)
        Me.Controls.Add(Me.W_dc)
        Me.Controls.Add(Me.W_noise)
        Me.Controls.Add(Me.W_sinc)
        Me.Controls.Add(Me.W_pulse)
        Me.Controls.Add(Me.W_saw)
        Me.Controls.Add(Me.W_ramp)
        Me.Controls.Add(Me.W_square)
        Me.Controls.Add(Me.W_sin)
        Me.Controls.Add(Me.CHA_M_W)
        Me.Controls.Add(Me.CHAWAVE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CHA_GAIN)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CHA_CLKPERSTEP)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CHAFILE)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.CHA_M_F)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "WG"
        Me.Size = New System.Drawing.Size(332, 884)
        CType(Me.ARN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_dc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_falling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_edge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_simmetry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_phase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_freq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W_p_offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.w_p_amp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHA_GAIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHA_CLKPERSTEP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ARS As System.Windows.Forms.ComboBox
    Friend WithEvents ARN As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents clampw1 As System.Windows.Forms.Label
    Friend WithEvents OutputFilter1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents W_p_dc As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CHA_M_D As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents W_p_falling As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents W_p_edge As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents W_p_simmetry As System.Windows.Forms.NumericUpDown
    Friend WithEvents W_p_phase As System.Windows.Forms.NumericUpDown
    Friend WithEvents phaselabel As System.Windows.Forms.Label
    Friend WithEvents W_p_autophase As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents W_p_freq As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents W_p_offset As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents w_p_amp As System.Windows.Forms.NumericUpDown
    Friend WithEvents W_dc As System.Windows.Forms.Button
    Friend WithEvents W_noise As System.Windows.Forms.Button
    Friend WithEvents W_sinc As System.Windows.Forms.Button
    Friend WithEvents W_pulse As System.Windows.Forms.Button
    Friend WithEvents W_saw As System.Windows.Forms.Button
    Friend WithEvents W_ramp As System.Windows.Forms.Button
    Friend WithEvents W_square As System.Windows.Forms.Button
    Friend WithEvents W_sin As System.Windows.Forms.Button
    Friend WithEvents CHA_M_W As System.Windows.Forms.RadioButton
    Friend WithEvents CHAWAVE As Gigasoft.ProEssentials.Pesgo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CHA_GAIN As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CHA_CLKPERSTEP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CHAFILE As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents CHA_M_F As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
