<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class multiplot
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(multiplot))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.dockPanel2Document = New DevExpress.XtraBars.Docking2010.Views.Tabbed.Document(Me.components)
        Me.DocumentGroup1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.DocumentGroup(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tileNavPane = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.navButtonMain = New DevExpress.XtraBars.Navigation.NavButton()
        Me.navButtonSettings = New DevExpress.XtraBars.Navigation.NavButton()
        Me.navButtonHelp = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dockPanel2Document, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dockPanel2Document
        '
        Me.dockPanel2Document.Caption = "DockPanel2"
        Me.dockPanel2Document.ControlName = "DockPanel2"
        Me.dockPanel2Document.FloatLocation = New System.Nullable(Of System.Drawing.Point)(New System.Drawing.Point(0, 0))
        Me.dockPanel2Document.FloatSize = New System.Nullable(Of System.Drawing.Size)(New System.Drawing.Size(200, 200))
        Me.dockPanel2Document.Properties.AllowClose = DevExpress.Utils.DefaultBoolean.[True]
        Me.dockPanel2Document.Properties.AllowFloat = DevExpress.Utils.DefaultBoolean.[True]
        Me.dockPanel2Document.Properties.AllowFloatOnDoubleClick = DevExpress.Utils.DefaultBoolean.[True]
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tileNavPane, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.230201!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.7698!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1341, 947)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tileNavPane
        '
        Me.tileNavPane.AllowGlyphSkinning = True
        Me.tileNavPane.ButtonPadding = New System.Windows.Forms.Padding(12)
        Me.tileNavPane.Buttons.Add(Me.navButtonMain)
        Me.tileNavPane.Buttons.Add(Me.navButtonSettings)
        Me.tileNavPane.Buttons.Add(Me.navButtonHelp)
        Me.tileNavPane.ContinuousNavigation = True
        Me.tileNavPane.DefaultCategory.Name = "TileNavCategory1"
        Me.tileNavPane.DefaultCategory.OptionsDropDown.BackColor = System.Drawing.Color.Empty
        Me.tileNavPane.DefaultCategory.OwnerCollection = Nothing
        Me.tileNavPane.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tileNavPane.DefaultCategory.Tile.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.[Default]
        Me.tileNavPane.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileNavPane.Location = New System.Drawing.Point(3, 3)
        Me.tileNavPane.Name = "tileNavPane"
        Me.tileNavPane.OptionsPrimaryDropDown.BackColor = System.Drawing.Color.Empty
        Me.tileNavPane.OptionsSecondaryDropDown.BackColor = System.Drawing.Color.Empty
        Me.tileNavPane.Size = New System.Drawing.Size(1335, 40)
        Me.tileNavPane.TabIndex = 1
        Me.tileNavPane.Text = "tileNavPane"
        '
        'navButtonMain
        '
        Me.navButtonMain.Caption = "Plot Manager"
        Me.navButtonMain.IsMain = True
        Me.navButtonMain.Name = "navButtonMain"
        ToolTipTitleItem1.Text = "Plot Manager"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Press to Selet the Instrument to Show"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.navButtonMain.SuperTip = SuperToolTip1
        '
        'navButtonSettings
        '
        Me.navButtonSettings.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.navButtonSettings.Caption = ""
        Me.navButtonSettings.Glyph = CType(resources.GetObject("navButtonSettings.Glyph"), System.Drawing.Image)
        Me.navButtonSettings.Name = "navButtonSettings"
        ToolTipTitleItem2.Text = "Reset / Auto Scale"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "First Press: Reset Spectrum - Second Press: Reset Scale"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.navButtonSettings.SuperTip = SuperToolTip2
        '
        'navButtonHelp
        '
        Me.navButtonHelp.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.navButtonHelp.Caption = ""
        Me.navButtonHelp.Glyph = CType(resources.GetObject("navButtonHelp.Glyph"), System.Drawing.Image)
        Me.navButtonHelp.Name = "navButtonHelp"
        ToolTipTitleItem3.Text = "Change Scale"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Change Plot Units"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.navButtonHelp.SuperTip = SuperToolTip3
        '
        'NavButton2
        '
        Me.NavButton2.Caption = "Main Menu"
        Me.NavButton2.IsMain = True
        Me.NavButton2.Name = "NavButton2"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'multiplot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "multiplot"
        Me.Size = New System.Drawing.Size(1341, 947)
        CType(Me.dockPanel2Document, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dockPanel2Document As DevExpress.XtraBars.Docking2010.Views.Tabbed.Document
    Friend WithEvents DocumentGroup1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.DocumentGroup
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tileNavPane As DevExpress.XtraBars.Navigation.TileNavPane
    Private WithEvents navButtonMain As DevExpress.XtraBars.Navigation.NavButton
    Private WithEvents navButtonSettings As DevExpress.XtraBars.Navigation.NavButton
    Private WithEvents navButtonHelp As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
