<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebugWin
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
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cTBG = New System.Windows.Forms.RadioButton()
        Me.cLFSR = New System.Windows.Forms.RadioButton()
        Me.multistepC = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ccCH2 = New System.Windows.Forms.RadioButton()
        Me.ccCH1 = New System.Windows.Forms.RadioButton()
        Me.ccBOTH = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.listEmu = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ch1_M1 = New System.Windows.Forms.Label()
        Me.ch2_M1 = New System.Windows.Forms.Label()
        Me.ch2_M2 = New System.Windows.Forms.Label()
        Me.ch1_M2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.targetTime = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ch2_M3 = New System.Windows.Forms.Label()
        Me.ch1_M3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ch2_M4 = New System.Windows.Forms.Label()
        Me.ch1_M4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ch2_M5 = New System.Windows.Forms.Label()
        Me.ch1_M5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ch2_M7 = New System.Windows.Forms.Label()
        Me.ch1_M7 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ch2_M8 = New System.Windows.Forms.Label()
        Me.ch1_M8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ch2_M9 = New System.Windows.Forms.Label()
        Me.ch1_M9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ch2_M6 = New System.Windows.Forms.Label()
        Me.ch1_M6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.rmode = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel10.SuspendLayout()
        CType(Me.multistepC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.targetTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cTBG)
        Me.Panel10.Controls.Add(Me.cLFSR)
        Me.Panel10.Location = New System.Drawing.Point(72, 75)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(221, 51)
        Me.Panel10.TabIndex = 21
        '
        'cTBG
        '
        Me.cTBG.AutoSize = True
        Me.cTBG.Checked = True
        Me.cTBG.Location = New System.Drawing.Point(15, 5)
        Me.cTBG.Margin = New System.Windows.Forms.Padding(2)
        Me.cTBG.Name = "cTBG"
        Me.cTBG.Size = New System.Drawing.Size(125, 17)
        Me.cTBG.TabIndex = 6
        Me.cTBG.TabStop = True
        Me.cTBG.Text = "Time Base Generator"
        Me.cTBG.UseVisualStyleBackColor = True
        '
        'cLFSR
        '
        Me.cLFSR.AutoSize = True
        Me.cLFSR.Enabled = False
        Me.cLFSR.Location = New System.Drawing.Point(15, 27)
        Me.cLFSR.Margin = New System.Windows.Forms.Padding(2)
        Me.cLFSR.Name = "cLFSR"
        Me.cLFSR.Size = New System.Drawing.Size(155, 17)
        Me.cLFSR.TabIndex = 5
        Me.cLFSR.Text = "Random Number Generator"
        Me.cLFSR.UseVisualStyleBackColor = True
        '
        'multistepC
        '
        Me.multistepC.Location = New System.Drawing.Point(145, 225)
        Me.multistepC.Margin = New System.Windows.Forms.Padding(2)
        Me.multistepC.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.multistepC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.multistepC.Name = "multistepC"
        Me.multistepC.Size = New System.Drawing.Size(135, 20)
        Me.multistepC.TabIndex = 20
        Me.multistepC.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 226)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Event Target"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ccCH2)
        Me.Panel7.Controls.Add(Me.ccCH1)
        Me.Panel7.Controls.Add(Me.ccBOTH)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Location = New System.Drawing.Point(10, 38)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(281, 31)
        Me.Panel7.TabIndex = 18
        '
        'ccCH2
        '
        Me.ccCH2.AutoSize = True
        Me.ccCH2.Location = New System.Drawing.Point(209, 8)
        Me.ccCH2.Margin = New System.Windows.Forms.Padding(2)
        Me.ccCH2.Name = "ccCH2"
        Me.ccCH2.Size = New System.Drawing.Size(46, 17)
        Me.ccCH2.TabIndex = 11
        Me.ccCH2.Text = "CH2"
        Me.ccCH2.UseVisualStyleBackColor = True
        '
        'ccCH1
        '
        Me.ccCH1.AutoSize = True
        Me.ccCH1.Location = New System.Drawing.Point(146, 8)
        Me.ccCH1.Margin = New System.Windows.Forms.Padding(2)
        Me.ccCH1.Name = "ccCH1"
        Me.ccCH1.Size = New System.Drawing.Size(46, 17)
        Me.ccCH1.TabIndex = 10
        Me.ccCH1.Text = "CH1"
        Me.ccCH1.UseVisualStyleBackColor = True
        '
        'ccBOTH
        '
        Me.ccBOTH.AutoSize = True
        Me.ccBOTH.Checked = True
        Me.ccBOTH.Location = New System.Drawing.Point(77, 8)
        Me.ccBOTH.Margin = New System.Windows.Forms.Padding(2)
        Me.ccBOTH.Name = "ccBOTH"
        Me.ccBOTH.Size = New System.Drawing.Size(55, 17)
        Me.ccBOTH.TabIndex = 9
        Me.ccBOTH.TabStop = True
        Me.ccBOTH.Text = "BOTH"
        Me.ccBOTH.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Channel:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Control:"
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.Forward_icon
        Me.Button5.Location = New System.Drawing.Point(235, 133)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(46, 41)
        Me.Button5.TabIndex = 16
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.Step_Forward_Disabled_icon
        Me.Button4.Location = New System.Drawing.Point(181, 133)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(46, 41)
        Me.Button4.TabIndex = 15
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.Synchonize_icon
        Me.Button3.Location = New System.Drawing.Point(127, 133)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(46, 41)
        Me.Button3.TabIndex = 14
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.Pause_icon
        Me.Button2.Location = New System.Drawing.Point(73, 133)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(46, 41)
        Me.Button2.TabIndex = 13
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.Play_icon
        Me.Button1.Location = New System.Drawing.Point(19, 133)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 41)
        Me.Button1.TabIndex = 12
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Emulator"
        '
        'listEmu
        '
        Me.listEmu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.listEmu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listEmu.FormattingEnabled = True
        Me.listEmu.Location = New System.Drawing.Point(74, 8)
        Me.listEmu.Margin = New System.Windows.Forms.Padding(2)
        Me.listEmu.Name = "listEmu"
        Me.listEmu.Size = New System.Drawing.Size(221, 21)
        Me.listEmu.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 283)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Total Event:"
        '
        'ch1_M1
        '
        Me.ch1_M1.BackColor = System.Drawing.Color.Green
        Me.ch1_M1.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M1.ForeColor = System.Drawing.Color.White
        Me.ch1_M1.Location = New System.Drawing.Point(87, 280)
        Me.ch1_M1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M1.Name = "ch1_M1"
        Me.ch1_M1.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M1.TabIndex = 29
        Me.ch1_M1.Text = "000'000'000'000"
        '
        'ch2_M1
        '
        Me.ch2_M1.BackColor = System.Drawing.Color.Green
        Me.ch2_M1.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M1.ForeColor = System.Drawing.Color.White
        Me.ch2_M1.Location = New System.Drawing.Point(188, 280)
        Me.ch2_M1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M1.Name = "ch2_M1"
        Me.ch2_M1.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M1.TabIndex = 30
        Me.ch2_M1.Text = "000'000'000'000"
        '
        'ch2_M2
        '
        Me.ch2_M2.BackColor = System.Drawing.Color.Green
        Me.ch2_M2.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M2.ForeColor = System.Drawing.Color.White
        Me.ch2_M2.Location = New System.Drawing.Point(188, 335)
        Me.ch2_M2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M2.Name = "ch2_M2"
        Me.ch2_M2.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M2.TabIndex = 33
        Me.ch2_M2.Text = "000'000'000'000"
        '
        'ch1_M2
        '
        Me.ch1_M2.BackColor = System.Drawing.Color.Green
        Me.ch1_M2.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M2.ForeColor = System.Drawing.Color.White
        Me.ch1_M2.Location = New System.Drawing.Point(87, 335)
        Me.ch1_M2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M2.Name = "ch1_M2"
        Me.ch1_M2.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M2.TabIndex = 32
        Me.ch1_M2.Text = "000'000'000'000"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 337)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Current Rate:"
        '
        'targetTime
        '
        Me.targetTime.DecimalPlaces = 6
        Me.targetTime.Location = New System.Drawing.Point(145, 249)
        Me.targetTime.Margin = New System.Windows.Forms.Padding(2)
        Me.targetTime.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.targetTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.targetTime.Name = "targetTime"
        Me.targetTime.Size = New System.Drawing.Size(135, 20)
        Me.targetTime.TabIndex = 35
        Me.targetTime.ThousandsSeparator = True
        Me.targetTime.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Run Time (ms)"
        '
        'ch2_M3
        '
        Me.ch2_M3.BackColor = System.Drawing.Color.Green
        Me.ch2_M3.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M3.ForeColor = System.Drawing.Color.White
        Me.ch2_M3.Location = New System.Drawing.Point(188, 363)
        Me.ch2_M3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M3.Name = "ch2_M3"
        Me.ch2_M3.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M3.TabIndex = 38
        Me.ch2_M3.Text = "000'000'000'000"
        '
        'ch1_M3
        '
        Me.ch1_M3.BackColor = System.Drawing.Color.Green
        Me.ch1_M3.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M3.ForeColor = System.Drawing.Color.White
        Me.ch1_M3.Location = New System.Drawing.Point(87, 363)
        Me.ch1_M3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M3.Name = "ch1_M3"
        Me.ch1_M3.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M3.TabIndex = 37
        Me.ch1_M3.Text = "000'000'000'000"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 366)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Run Time"
        '
        'ch2_M4
        '
        Me.ch2_M4.BackColor = System.Drawing.Color.Green
        Me.ch2_M4.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M4.ForeColor = System.Drawing.Color.White
        Me.ch2_M4.Location = New System.Drawing.Point(188, 390)
        Me.ch2_M4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M4.Name = "ch2_M4"
        Me.ch2_M4.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M4.TabIndex = 41
        Me.ch2_M4.Text = "000'000'000'000"
        '
        'ch1_M4
        '
        Me.ch1_M4.BackColor = System.Drawing.Color.Green
        Me.ch1_M4.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M4.ForeColor = System.Drawing.Color.White
        Me.ch1_M4.Location = New System.Drawing.Point(87, 390)
        Me.ch1_M4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M4.Name = "ch1_M4"
        Me.ch1_M4.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M4.TabIndex = 40
        Me.ch1_M4.Text = "000'000'000'000"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 393)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Real Time"
        '
        'ch2_M5
        '
        Me.ch2_M5.BackColor = System.Drawing.Color.Green
        Me.ch2_M5.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M5.ForeColor = System.Drawing.Color.White
        Me.ch2_M5.Location = New System.Drawing.Point(188, 418)
        Me.ch2_M5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M5.Name = "ch2_M5"
        Me.ch2_M5.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M5.TabIndex = 44
        Me.ch2_M5.Text = "000'000'000'000"
        '
        'ch1_M5
        '
        Me.ch1_M5.BackColor = System.Drawing.Color.Green
        Me.ch1_M5.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M5.ForeColor = System.Drawing.Color.White
        Me.ch1_M5.Location = New System.Drawing.Point(87, 418)
        Me.ch1_M5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M5.Name = "ch1_M5"
        Me.ch1_M5.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M5.TabIndex = 43
        Me.ch1_M5.Text = "000'000'000'000"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 421)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Sat Time"
        '
        'ch2_M7
        '
        Me.ch2_M7.BackColor = System.Drawing.Color.Green
        Me.ch2_M7.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M7.ForeColor = System.Drawing.Color.White
        Me.ch2_M7.Location = New System.Drawing.Point(189, 499)
        Me.ch2_M7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M7.Name = "ch2_M7"
        Me.ch2_M7.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M7.TabIndex = 47
        Me.ch2_M7.Text = "000'000'000'000"
        '
        'ch1_M7
        '
        Me.ch1_M7.BackColor = System.Drawing.Color.Green
        Me.ch1_M7.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M7.ForeColor = System.Drawing.Color.White
        Me.ch1_M7.Location = New System.Drawing.Point(88, 499)
        Me.ch1_M7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M7.Name = "ch1_M7"
        Me.ch1_M7.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M7.TabIndex = 46
        Me.ch1_M7.Text = "000'000'000'000"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 501)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 13)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "Lost Event"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ch2_M8
        '
        Me.ch2_M8.BackColor = System.Drawing.Color.Green
        Me.ch2_M8.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M8.ForeColor = System.Drawing.Color.White
        Me.ch2_M8.Location = New System.Drawing.Point(189, 445)
        Me.ch2_M8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M8.Name = "ch2_M8"
        Me.ch2_M8.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M8.TabIndex = 51
        Me.ch2_M8.Text = "000'000'000'000"
        '
        'ch1_M8
        '
        Me.ch1_M8.BackColor = System.Drawing.Color.Green
        Me.ch1_M8.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M8.ForeColor = System.Drawing.Color.White
        Me.ch1_M8.Location = New System.Drawing.Point(88, 445)
        Me.ch1_M8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M8.Name = "ch1_M8"
        Me.ch1_M8.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M8.TabIndex = 50
        Me.ch1_M8.Text = "000'000'000'000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 448)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Sat Event"
        '
        'ch2_M9
        '
        Me.ch2_M9.BackColor = System.Drawing.Color.Green
        Me.ch2_M9.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M9.ForeColor = System.Drawing.Color.White
        Me.ch2_M9.Location = New System.Drawing.Point(189, 307)
        Me.ch2_M9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M9.Name = "ch2_M9"
        Me.ch2_M9.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M9.TabIndex = 54
        Me.ch2_M9.Text = "000'000'000'000"
        '
        'ch1_M9
        '
        Me.ch1_M9.BackColor = System.Drawing.Color.Green
        Me.ch1_M9.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M9.ForeColor = System.Drawing.Color.White
        Me.ch1_M9.Location = New System.Drawing.Point(88, 307)
        Me.ch1_M9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M9.Name = "ch1_M9"
        Me.ch1_M9.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M9.TabIndex = 53
        Me.ch1_M9.Text = "000'000'000'000"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 310)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Real Event:"
        '
        'ch2_M6
        '
        Me.ch2_M6.BackColor = System.Drawing.Color.Green
        Me.ch2_M6.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch2_M6.ForeColor = System.Drawing.Color.White
        Me.ch2_M6.Location = New System.Drawing.Point(189, 472)
        Me.ch2_M6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch2_M6.Name = "ch2_M6"
        Me.ch2_M6.Size = New System.Drawing.Size(92, 19)
        Me.ch2_M6.TabIndex = 57
        Me.ch2_M6.Text = "000'000'000'000"
        '
        'ch1_M6
        '
        Me.ch1_M6.BackColor = System.Drawing.Color.Green
        Me.ch1_M6.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ch1_M6.ForeColor = System.Drawing.Color.White
        Me.ch1_M6.Location = New System.Drawing.Point(88, 472)
        Me.ch1_M6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ch1_M6.Name = "ch1_M6"
        Me.ch1_M6.Size = New System.Drawing.Size(92, 19)
        Me.ch1_M6.TabIndex = 56
        Me.ch1_M6.Text = "000'000'000'000"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 475)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "Lost Time:"
        '
        'rmode
        '
        Me.rmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.rmode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rmode.FormattingEnabled = True
        Me.rmode.Location = New System.Drawing.Point(87, 188)
        Me.rmode.Margin = New System.Windows.Forms.Padding(2)
        Me.rmode.Name = "rmode"
        Me.rmode.Size = New System.Drawing.Size(193, 21)
        Me.rmode.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 192)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Run Mode"
        '
        'DebugWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 530)
        Me.Controls.Add(Me.rmode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ch2_M6)
        Me.Controls.Add(Me.ch1_M6)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ch2_M9)
        Me.Controls.Add(Me.ch1_M9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ch2_M8)
        Me.Controls.Add(Me.ch1_M8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ch2_M7)
        Me.Controls.Add(Me.ch1_M7)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ch2_M5)
        Me.Controls.Add(Me.ch1_M5)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ch2_M4)
        Me.Controls.Add(Me.ch1_M4)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ch2_M3)
        Me.Controls.Add(Me.ch1_M3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.targetTime)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ch2_M2)
        Me.Controls.Add(Me.ch1_M2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ch2_M1)
        Me.Controls.Add(Me.ch1_M1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.listEmu)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.multistepC)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "DebugWin"
        Me.Text = "Run/Debug"
        Me.TopMost = True
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.multistepC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.targetTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents cTBG As System.Windows.Forms.RadioButton
    Friend WithEvents cLFSR As System.Windows.Forms.RadioButton
    Friend WithEvents multistepC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ccCH2 As System.Windows.Forms.RadioButton
    Friend WithEvents ccCH1 As System.Windows.Forms.RadioButton
    Friend WithEvents ccBOTH As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents listEmu As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ch1_M1 As System.Windows.Forms.Label
    Friend WithEvents ch2_M1 As System.Windows.Forms.Label
    Friend WithEvents ch2_M2 As System.Windows.Forms.Label
    Friend WithEvents ch1_M2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents targetTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ch2_M3 As System.Windows.Forms.Label
    Friend WithEvents ch1_M3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ch2_M4 As System.Windows.Forms.Label
    Friend WithEvents ch1_M4 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ch2_M5 As System.Windows.Forms.Label
    Friend WithEvents ch1_M5 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ch2_M7 As System.Windows.Forms.Label
    Friend WithEvents ch1_M7 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ch2_M8 As System.Windows.Forms.Label
    Friend WithEvents ch1_M8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ch2_M9 As System.Windows.Forms.Label
    Friend WithEvents ch1_M9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ch2_M6 As System.Windows.Forms.Label
    Friend WithEvents ch1_M6 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rmode As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
