Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.Widget
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DDEMainWin
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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

    Private ribbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Private ribbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Private ribbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip51 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip52 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip53 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip54 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip55 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip56 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip57 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem57 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip58 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem58 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip59 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem59 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip60 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem60 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip61 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem61 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem61 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip62 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem62 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem62 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip63 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem63 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem63 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip64 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem64 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem64 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip65 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem65 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem65 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip66 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem66 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem66 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip67 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem67 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem67 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip68 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem68 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem68 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip69 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem69 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem69 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip70 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem70 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem70 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip71 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem71 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem71 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DDEMainWin))
        Me.ribbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me._menuLoadCfg = New DevExpress.XtraBars.BarButtonItem()
        Me._menuSaveCfg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem37 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.controlCH1 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.controlCH2 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.ZoomMode = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem36 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem38 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.CH1ON = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.CH2ON = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem41 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarToggleSwitchItem2 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.BarButtonItem44 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem45 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem46 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem47 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem48 = New DevExpress.XtraBars.BarButtonItem()
        Me.ConnectedInstrumentLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem49 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem50 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem51 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem52 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarToggleSwitchItem3 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.Messages = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem53 = New DevExpress.XtraBars.BarButtonItem()
        Me.ribbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ADCin = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ADCmin = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.BarToggleSwitchItem1 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.RadialMenu1 = New DevExpress.XtraBars.Ribbon.RadialMenu(Me.components)
        CType(Me.ribbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribbonControl1
        '
        Me.ribbonControl1.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        '
        '
        '
        Me.ribbonControl1.ExpandCollapseItem.Id = 0
        Me.ribbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.controlCH1, Me.controlCH2, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarCheckItem1, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me._menuLoadCfg, Me._menuSaveCfg, Me.BarButtonItem27, Me.BarButtonItem28, Me.ZoomMode, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarButtonItem33, Me.BarButtonItem34, Me.BarButtonItem35, Me.BarButtonItem36, Me.BarButtonItem37, Me.BarButtonItem38, Me.BarButtonItem39, Me.CH1ON, Me.CH2ON, Me.BarButtonItem40, Me.BarButtonItem41, Me.BarButtonItem42, Me.BarButtonItem43, Me.BarEditItem1, Me.BarToggleSwitchItem2, Me.BarButtonItem44, Me.BarButtonItem45, Me.BarButtonItem46, Me.BarButtonItem47, Me.BarButtonItem48, Me.ConnectedInstrumentLabel, Me.BarButtonItem49, Me.BarButtonItem50, Me.BarButtonItem51, Me.BarButtonItem52, Me.BarEditItem2, Me.BarCheckItem2, Me.BarToggleSwitchItem3, Me.Messages, Me.BarButtonItem53})
        Me.ribbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl1.MaxItemId = 44
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.ribbonPage1, Me.RibbonPage4, Me.RibbonPage3, Me.ADCin, Me.RibbonPage2})
        Me.ribbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemRadioGroup1, Me.RepositoryItemTextEdit1, Me.RepositoryItemSpinEdit1})
        Me.ribbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.ribbonControl1.Size = New System.Drawing.Size(1903, 147)
        Me.ribbonControl1.StatusBar = Me.RibbonStatusBar1
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem26)
        Me.ApplicationMenu1.ItemLinks.Add(Me._menuLoadCfg)
        Me.ApplicationMenu1.ItemLinks.Add(Me._menuSaveCfg)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem27)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem37)
        Me.ApplicationMenu1.ItemLinks.Add(Me.BarButtonItem28)
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.ribbonControl1
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "New"
        Me.BarButtonItem26.Glyph = Global.DDE_Control.My.Resources.Resources._new
        Me.BarButtonItem26.Id = 2
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        '_menuLoadCfg
        '
        Me._menuLoadCfg.Caption = "Load Configuration"
        Me._menuLoadCfg.Glyph = Global.DDE_Control.My.Resources.Resources.open
        Me._menuLoadCfg.Id = 3
        Me._menuLoadCfg.Name = "_menuLoadCfg"
        '
        '_menuSaveCfg
        '
        Me._menuSaveCfg.Caption = "Save Configuration"
        Me._menuSaveCfg.Glyph = Global.DDE_Control.My.Resources.Resources.save
        Me._menuSaveCfg.Id = 4
        Me._menuSaveCfg.Name = "_menuSaveCfg"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Save As Configuration"
        Me.BarButtonItem27.Glyph = Global.DDE_Control.My.Resources.Resources.save_as
        Me.BarButtonItem27.Id = 5
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem37
        '
        Me.BarButtonItem37.Caption = "About"
        Me.BarButtonItem37.Glyph = Global.DDE_Control.My.Resources.Resources.Kyo_Tux_Phuzion_Sign_Info
        Me.BarButtonItem37.Id = 17
        Me.BarButtonItem37.Name = "BarButtonItem37"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Exit"
        Me.BarButtonItem28.Glyph = Global.DDE_Control.My.Resources.Resources._exit
        Me.BarButtonItem28.Id = 6
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "General Settings"
        Me.BarButtonItem1.Glyph = Global.DDE_Control.My.Resources.Resources.general
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem51.Text = "General Settings"
        ToolTipItem51.LeftIndent = 6
        ToolTipItem51.Text = "Main Settings for Channels"
        SuperToolTip51.Items.Add(ToolTipTitleItem51)
        SuperToolTip51.Items.Add(ToolTipItem51)
        Me.BarButtonItem1.SuperTip = SuperToolTip51
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Energy"
        Me.BarButtonItem3.Glyph = Global.DDE_Control.My.Resources.Resources.spectrum
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem52.Text = "Energy"
        ToolTipItem52.LeftIndent = 6
        ToolTipItem52.Text = "Energy Settings for Channels"
        SuperToolTip52.Items.Add(ToolTipTitleItem52)
        SuperToolTip52.Items.Add(ToolTipItem52)
        Me.BarButtonItem3.SuperTip = SuperToolTip52
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Shape"
        Me.BarButtonItem4.Glyph = Global.DDE_Control.My.Resources.Resources.GaussianFunction3D
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem53.Text = "Shape"
        ToolTipItem53.LeftIndent = 6
        ToolTipItem53.Text = "Shape Settings for Channel"
        SuperToolTip53.Items.Add(ToolTipTitleItem53)
        SuperToolTip53.Items.Add(ToolTipItem53)
        Me.BarButtonItem4.SuperTip = SuperToolTip53
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Time Base"
        Me.BarButtonItem5.Glyph = Global.DDE_Control.My.Resources.Resources.orange_time_512
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem54.Text = "Time Base"
        ToolTipItem54.LeftIndent = 6
        ToolTipItem54.Text = "Time Base Settings for Channel"
        SuperToolTip54.Items.Add(ToolTipTitleItem54)
        SuperToolTip54.Items.Add(ToolTipItem54)
        Me.BarButtonItem5.SuperTip = SuperToolTip54
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Noise"
        Me.BarButtonItem7.Glyph = Global.DDE_Control.My.Resources.Resources.noise
        Me.BarButtonItem7.Id = 5
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem55.Text = "Noise"
        ToolTipItem55.LeftIndent = 6
        ToolTipItem55.Text = "Noise Settings for Channels"
        SuperToolTip55.Items.Add(ToolTipTitleItem55)
        SuperToolTip55.Items.Add(ToolTipItem55)
        Me.BarButtonItem7.SuperTip = SuperToolTip55
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Base Line"
        Me.BarButtonItem8.Glyph = Global.DDE_Control.My.Resources.Resources.baseline_
        Me.BarButtonItem8.Id = 6
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem56.Text = "Baseline"
        ToolTipItem56.LeftIndent = 6
        ToolTipItem56.Text = "Baseline Settings for Channels"
        SuperToolTip56.Items.Add(ToolTipTitleItem56)
        SuperToolTip56.Items.Add(ToolTipItem56)
        Me.BarButtonItem8.SuperTip = SuperToolTip56
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Random Generator"
        Me.BarButtonItem9.Glyph = Global.DDE_Control.My.Resources.Resources.random
        Me.BarButtonItem9.Id = 7
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipTitleItem57.Text = "Random Generator"
        ToolTipItem57.LeftIndent = 6
        ToolTipItem57.Text = "Random Generation Settings for Channels"
        SuperToolTip57.Items.Add(ToolTipTitleItem57)
        SuperToolTip57.Items.Add(ToolTipItem57)
        Me.BarButtonItem9.SuperTip = SuperToolTip57
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "CH 1"
        Me.BarButtonItem10.Id = 8
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'controlCH1
        '
        Me.controlCH1.BindableChecked = True
        Me.controlCH1.Caption = "CH 1"
        Me.controlCH1.Checked = True
        Me.controlCH1.Id = 9
        Me.controlCH1.Name = "controlCH1"
        ToolTipTitleItem58.Text = "CH1 Selector"
        ToolTipItem58.LeftIndent = 6
        ToolTipItem58.Text = "Open tabs related to Channel 1"
        SuperToolTip58.Items.Add(ToolTipTitleItem58)
        SuperToolTip58.Items.Add(ToolTipItem58)
        Me.controlCH1.SuperTip = SuperToolTip58
        '
        'controlCH2
        '
        Me.controlCH2.Caption = "CH 2"
        Me.controlCH2.Id = 11
        Me.controlCH2.Name = "controlCH2"
        ToolTipTitleItem59.Text = "CH2 Selector"
        ToolTipItem59.LeftIndent = 6
        ToolTipItem59.Text = "Open tabs related to Channel 2"
        SuperToolTip59.Items.Add(ToolTipTitleItem59)
        SuperToolTip59.Items.Add(ToolTipItem59)
        Me.controlCH2.SuperTip = SuperToolTip59
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Debug"
        Me.BarButtonItem11.Id = 1
        Me.BarButtonItem11.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Script_Debugger
        Me.BarButtonItem11.Name = "BarButtonItem11"
        ToolTipTitleItem60.Text = "Debug"
        ToolTipItem60.LeftIndent = 6
        ToolTipItem60.Text = "Run/Debug Configuration Mode"
        SuperToolTip60.Items.Add(ToolTipTitleItem60)
        SuperToolTip60.Items.Add(ToolTipItem60)
        Me.BarButtonItem11.SuperTip = SuperToolTip60
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Digital I/O"
        Me.BarButtonItem12.Id = 2
        Me.BarButtonItem12.LargeGlyph = Global.DDE_Control.My.Resources.Resources.io
        Me.BarButtonItem12.Name = "BarButtonItem12"
        ToolTipTitleItem61.Text = "Digital I/O"
        ToolTipItem61.LeftIndent = 6
        ToolTipItem61.Text = "Digital I/O Configuration Settings"
        SuperToolTip61.Items.Add(ToolTipTitleItem61)
        SuperToolTip61.Items.Add(ToolTipItem61)
        Me.BarButtonItem12.SuperTip = SuperToolTip61
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Energy Calibration"
        Me.BarButtonItem13.Id = 3
        Me.BarButtonItem13.LargeGlyph = Global.DDE_Control.My.Resources.Resources.calibration_icon
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Correlation Controller"
        Me.BarButtonItem14.Id = 4
        Me.BarButtonItem14.LargeGlyph = Global.DDE_Control.My.Resources.Resources.icon_correlation
        Me.BarButtonItem14.Name = "BarButtonItem14"
        ToolTipTitleItem62.Text = "Correlation Controller"
        ToolTipItem62.LeftIndent = 6
        ToolTipItem62.Text = "Correlation Controller General Settings"
        SuperToolTip62.Items.Add(ToolTipTitleItem62)
        SuperToolTip62.Items.Add(ToolTipItem62)
        Me.BarButtonItem14.SuperTip = SuperToolTip62
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Correlated Energy"
        Me.BarButtonItem15.Id = 5
        Me.BarButtonItem15.LargeGlyph = Global.DDE_Control.My.Resources.Resources.spectrum
        Me.BarButtonItem15.Name = "BarButtonItem15"
        ToolTipTitleItem63.Text = "Correlated Energy"
        ToolTipItem63.LeftIndent = 6
        ToolTipItem63.Text = "Common Virtual Channel Energy Settings"
        SuperToolTip63.Items.Add(ToolTipTitleItem63)
        SuperToolTip63.Items.Add(ToolTipItem63)
        Me.BarButtonItem15.SuperTip = SuperToolTip63
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Correlated Timebase"
        Me.BarButtonItem16.Id = 6
        Me.BarButtonItem16.LargeGlyph = Global.DDE_Control.My.Resources.Resources.orange_time_512
        Me.BarButtonItem16.Name = "BarButtonItem16"
        ToolTipTitleItem64.Text = "Correlated Time Base"
        ToolTipItem64.LeftIndent = 6
        ToolTipItem64.Text = "Common Virtual Channel Time Base Settings"
        SuperToolTip64.Items.Add(ToolTipTitleItem64)
        SuperToolTip64.Items.Add(ToolTipItem64)
        Me.BarButtonItem16.SuperTip = SuperToolTip64
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Correlated Random Generator"
        Me.BarButtonItem17.Id = 7
        Me.BarButtonItem17.LargeGlyph = Global.DDE_Control.My.Resources.Resources.random
        Me.BarButtonItem17.Name = "BarButtonItem17"
        ToolTipTitleItem65.Text = "Correlated Random Generator"
        ToolTipItem65.LeftIndent = 6
        ToolTipItem65.Text = "Correlation Controller Random Generator Settings"
        SuperToolTip65.Items.Add(ToolTipTitleItem65)
        SuperToolTip65.Items.Add(ToolTipItem65)
        Me.BarButtonItem17.SuperTip = SuperToolTip65
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Climatic Cell Control"
        Me.BarButtonItem18.Id = 8
        Me.BarButtonItem18.LargeGlyph = Global.DDE_Control.My.Resources.Resources.temperature_2_xxl
        Me.BarButtonItem18.Name = "BarButtonItem18"
        ToolTipTitleItem66.Text = "Climatic Cell Control"
        ToolTipItem66.LeftIndent = 6
        ToolTipItem66.Text = "Climatic Control Settings"
        SuperToolTip66.Items.Add(ToolTipTitleItem66)
        SuperToolTip66.Items.Add(ToolTipItem66)
        Me.BarButtonItem18.SuperTip = SuperToolTip66
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Spectrum Only"
        Me.BarButtonItem19.Id = 9
        Me.BarButtonItem19.LargeGlyph = Global.DDE_Control.My.Resources.Resources.u235nai2
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Signal Only"
        Me.BarButtonItem20.Id = 10
        Me.BarButtonItem20.LargeGlyph = Global.DDE_Control.My.Resources.Resources.com_lab_nation_smartscope_w250
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Energy + Signal"
        Me.BarButtonItem21.Id = 11
        Me.BarButtonItem21.LargeGlyph = Global.DDE_Control.My.Resources.Resources.split_v_alt_512
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Instrument Selector"
        Me.BarButtonItem22.Id = 15
        Me.BarButtonItem22.LargeGlyph = Global.DDE_Control.My.Resources.Resources.DDE_trasp_small
        Me.BarButtonItem22.Name = "BarButtonItem22"
        ToolTipTitleItem67.Text = "<b>Instrument Selector</b>"
        ToolTipItem67.LeftIndent = 6
        ToolTipItem67.Text = "List available instruments, connect and disconnect"
        SuperToolTip67.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        SuperToolTip67.Items.Add(ToolTipTitleItem67)
        SuperToolTip67.Items.Add(ToolTipItem67)
        Me.BarButtonItem22.SuperTip = SuperToolTip67
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "BarButtonItem23"
        Me.BarButtonItem23.Id = 16
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 17
        Me.BarCheckItem1.LargeGlyph = Global.DDE_Control.My.Resources.Resources.lock_open
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Auto Close Tab"
        Me.BarButtonItem24.Id = 18
        Me.BarButtonItem24.LargeGlyph = Global.DDE_Control.My.Resources.Resources.lock_open
        Me.BarButtonItem24.Name = "BarButtonItem24"
        Me.BarButtonItem24.Tag = "0"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "Auto Close Tab"
        Me.BarButtonItem25.Id = 1
        Me.BarButtonItem25.LargeGlyph = Global.DDE_Control.My.Resources.Resources.lock_open
        Me.BarButtonItem25.Name = "BarButtonItem25"
        ToolTipTitleItem68.Text = "Auto Close Tab"
        ToolTipItem68.LeftIndent = 6
        ToolTipItem68.Text = "Keep opened / Auto Close tabs"
        SuperToolTip68.Items.Add(ToolTipTitleItem68)
        SuperToolTip68.Items.Add(ToolTipItem68)
        Me.BarButtonItem25.SuperTip = SuperToolTip68
        '
        'ZoomMode
        '
        Me.ZoomMode.Caption = "Horizontal"
        Me.ZoomMode.Id = 7
        Me.ZoomMode.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Actions_page_zoom_icon1
        Me.ZoomMode.Name = "ZoomMode"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "1:1 Fit"
        Me.BarButtonItem29.Id = 8
        Me.BarButtonItem29.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Actions_zoom_original_icon
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Zoom"
        Me.BarButtonItem30.Id = 9
        Me.BarButtonItem30.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Actions_zoom_in_icon
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Log Scale"
        Me.BarButtonItem31.Id = 10
        Me.BarButtonItem31.LargeGlyph = Global.DDE_Control.My.Resources.Resources.BUTTON_Graph
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Horizontal"
        Me.BarButtonItem32.Id = 11
        Me.BarButtonItem32.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Actions_page_zoom_icon2
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Freeze"
        Me.BarButtonItem33.Id = 12
        Me.BarButtonItem33.LargeGlyph = Global.DDE_Control.My.Resources.Resources._stop
        Me.BarButtonItem33.Name = "BarButtonItem33"
        Me.BarButtonItem33.Tag = "0"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "BarButtonItem34"
        Me.BarButtonItem34.Id = 13
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = "OneTouch"
        Me.BarButtonItem35.Id = 14
        Me.BarButtonItem35.LargeGlyph = Global.DDE_Control.My.Resources.Resources.one_finger_64
        Me.BarButtonItem35.Name = "BarButtonItem35"
        ToolTipTitleItem69.Text = "One Touch"
        ToolTipItem69.LeftIndent = 6
        ToolTipItem69.Text = "Open One a simplified control interface with main controls of each channel"
        SuperToolTip69.Items.Add(ToolTipTitleItem69)
        SuperToolTip69.Items.Add(ToolTipItem69)
        Me.BarButtonItem35.SuperTip = SuperToolTip69
        '
        'BarButtonItem36
        '
        Me.BarButtonItem36.Caption = "General Settings"
        Me.BarButtonItem36.Id = 16
        Me.BarButtonItem36.LargeGlyph = Global.DDE_Control.My.Resources.Resources._240px_ADC_Icon_svg
        Me.BarButtonItem36.LargeWidth = 130
        Me.BarButtonItem36.Name = "BarButtonItem36"
        '
        'BarButtonItem38
        '
        Me.BarButtonItem38.Caption = "Energy Calibration"
        Me.BarButtonItem38.Id = 18
        Me.BarButtonItem38.LargeGlyph = Global.DDE_Control.My.Resources.Resources.calibration_icon
        Me.BarButtonItem38.Name = "BarButtonItem38"
        ToolTipTitleItem70.Text = "Energy Calibration"
        ToolTipItem70.LeftIndent = 6
        ToolTipItem70.Text = "Energy Calibration Settings"
        SuperToolTip70.Items.Add(ToolTipTitleItem70)
        SuperToolTip70.Items.Add(ToolTipItem70)
        Me.BarButtonItem38.SuperTip = SuperToolTip70
        '
        'BarButtonItem39
        '
        Me.BarButtonItem39.Caption = "Rate History"
        Me.BarButtonItem39.Id = 19
        Me.BarButtonItem39.LargeGlyph = Global.DDE_Control.My.Resources.Resources.stat
        Me.BarButtonItem39.Name = "BarButtonItem39"
        '
        'CH1ON
        '
        Me.CH1ON.Caption = "CH 1"
        Me.CH1ON.Id = 20
        Me.CH1ON.Name = "CH1ON"
        '
        'CH2ON
        '
        Me.CH2ON.Caption = "CH 2"
        Me.CH2ON.Id = 21
        Me.CH2ON.Name = "CH2ON"
        '
        'BarButtonItem40
        '
        Me.BarButtonItem40.Caption = "AWG CH 1"
        Me.BarButtonItem40.Id = 22
        Me.BarButtonItem40.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Icon_72_2x
        Me.BarButtonItem40.Name = "BarButtonItem40"
        '
        'BarButtonItem41
        '
        Me.BarButtonItem41.Caption = "AWG CH 2"
        Me.BarButtonItem41.Id = 23
        Me.BarButtonItem41.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Icon_72_2x1
        Me.BarButtonItem41.Name = "BarButtonItem41"
        '
        'BarButtonItem42
        '
        Me.BarButtonItem42.Caption = "Transistor Reset"
        Me.BarButtonItem42.Id = 24
        Me.BarButtonItem42.LargeGlyph = Global.DDE_Control.My.Resources.Resources.electronic_component_transistor_12_128
        Me.BarButtonItem42.Name = "BarButtonItem42"
        '
        'BarButtonItem43
        '
        Me.BarButtonItem43.Caption = "File Rate Control"
        Me.BarButtonItem43.Id = 25
        Me.BarButtonItem43.LargeGlyph = Global.DDE_Control.My.Resources.Resources.Time_machine_2
        Me.BarButtonItem43.Name = "BarButtonItem43"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "TCP Port  "
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem1.EditValue = "8081"
        Me.BarEditItem1.EditWidth = 85
        Me.BarEditItem1.Id = 26
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarToggleSwitchItem2
        '
        Me.BarToggleSwitchItem2.Caption = "Enable Server"
        Me.BarToggleSwitchItem2.Id = 27
        Me.BarToggleSwitchItem2.Name = "BarToggleSwitchItem2"
        '
        'BarButtonItem44
        '
        Me.BarButtonItem44.Caption = "Monitor"
        Me.BarButtonItem44.Id = 28
        Me.BarButtonItem44.LargeGlyph = Global.DDE_Control.My.Resources.Resources.scope2
        Me.BarButtonItem44.Name = "BarButtonItem44"
        '
        'BarButtonItem45
        '
        Me.BarButtonItem45.Caption = "Trigger"
        Me.BarButtonItem45.Id = 29
        Me.BarButtonItem45.LargeGlyph = Global.DDE_Control.My.Resources.Resources.trigger
        Me.BarButtonItem45.Name = "BarButtonItem45"
        '
        'BarButtonItem46
        '
        Me.BarButtonItem46.Caption = "Filter Configuration"
        Me.BarButtonItem46.Id = 30
        Me.BarButtonItem46.LargeGlyph = Global.DDE_Control.My.Resources.Resources.trap
        Me.BarButtonItem46.Name = "BarButtonItem46"
        '
        'BarButtonItem47
        '
        Me.BarButtonItem47.Caption = "Start"
        Me.BarButtonItem47.Id = 31
        Me.BarButtonItem47.LargeGlyph = Global.DDE_Control.My.Resources.Resources.play1
        Me.BarButtonItem47.Name = "BarButtonItem47"
        Me.BarButtonItem47.Tag = "0"
        '
        'BarButtonItem48
        '
        Me.BarButtonItem48.Caption = "Clear Spectrum and restart"
        Me.BarButtonItem48.Id = 32
        Me.BarButtonItem48.LargeGlyph = Global.DDE_Control.My.Resources.Resources.reoad
        Me.BarButtonItem48.Name = "BarButtonItem48"
        '
        'ConnectedInstrumentLabel
        '
        Me.ConnectedInstrumentLabel.Caption = "Controlling: NIDEMO"
        Me.ConnectedInstrumentLabel.Id = 34
        Me.ConnectedInstrumentLabel.ItemInMenuAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectedInstrumentLabel.ItemInMenuAppearance.Disabled.Options.UseFont = True
        Me.ConnectedInstrumentLabel.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectedInstrumentLabel.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.ConnectedInstrumentLabel.Name = "ConnectedInstrumentLabel"
        Me.ConnectedInstrumentLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem49
        '
        Me.BarButtonItem49.Caption = "Energy Plot"
        Me.BarButtonItem49.Id = 35
        Me.BarButtonItem49.Name = "BarButtonItem49"
        '
        'BarButtonItem50
        '
        Me.BarButtonItem50.Caption = "Signal Plot"
        Me.BarButtonItem50.Id = 36
        Me.BarButtonItem50.Name = "BarButtonItem50"
        '
        'BarButtonItem51
        '
        Me.BarButtonItem51.Caption = "Export Spectrum on File"
        Me.BarButtonItem51.Id = 37
        Me.BarButtonItem51.LargeGlyph = Global.DDE_Control.My.Resources.Resources.save1
        Me.BarButtonItem51.Name = "BarButtonItem51"
        '
        'BarButtonItem52
        '
        Me.BarButtonItem52.Caption = "Export Waveform"
        Me.BarButtonItem52.Id = 38
        Me.BarButtonItem52.LargeGlyph = Global.DDE_Control.My.Resources.Resources.save_as
        Me.BarButtonItem52.Name = "BarButtonItem52"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Average Waves"
        Me.BarEditItem2.Edit = Me.RepositoryItemSpinEdit1
        Me.BarEditItem2.EditValue = "100"
        Me.BarEditItem2.EditWidth = 75
        Me.BarEditItem2.Id = 39
        Me.BarEditItem2.Name = "BarEditItem2"
        Me.BarEditItem2.VisibleWhenVertical = True
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.Caption = "BarCheckItem2"
        Me.BarCheckItem2.Id = 40
        Me.BarCheckItem2.Name = "BarCheckItem2"
        '
        'BarToggleSwitchItem3
        '
        Me.BarToggleSwitchItem3.Caption = "Discard Pileup"
        Me.BarToggleSwitchItem3.Id = 41
        Me.BarToggleSwitchItem3.Name = "BarToggleSwitchItem3"
        '
        'Messages
        '
        Me.Messages.Caption = "Ready"
        Me.Messages.Id = 42
        Me.Messages.Name = "Messages"
        Me.Messages.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem53
        '
        Me.BarButtonItem53.Caption = "Clock Manager"
        Me.BarButtonItem53.Id = 43
        Me.BarButtonItem53.LargeGlyph = Global.DDE_Control.My.Resources.Resources.funcgen
        Me.BarButtonItem53.LargeWidth = 120
        Me.BarButtonItem53.Name = "BarButtonItem53"
        '
        'ribbonPage1
        '
        Me.ribbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.ribbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.ribbonPage1.Name = "ribbonPage1"
        Me.ribbonPage1.Text = "Configuration"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem22)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.controlCH1)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.controlCH2)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem35)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Channel Control"
        '
        'ribbonPageGroup1
        '
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem7)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem8)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem9)
        Me.ribbonPageGroup1.ItemLinks.Add(Me.BarButtonItem42)
        Me.ribbonPageGroup1.Name = "ribbonPageGroup1"
        Me.ribbonPageGroup1.Text = "Channel Settings"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem38)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Instrument Settings"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Correlated Channels Settings"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8, Me.RibbonPageGroup12})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Advanced Features"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarEditItem1)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarToggleSwitchItem2)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem43)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Rate Control"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem53)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.Text = "Instrument Settings"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Function Generator"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.CH1ON)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.CH2ON)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem40)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem41)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Control"
        '
        'ADCin
        '
        Me.ADCin.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ADCmin, Me.RibbonPageGroup9, Me.RibbonPageGroup10, Me.RibbonPageGroup11})
        Me.ADCin.Name = "ADCin"
        Me.ADCin.Text = "ADC Input"
        '
        'ADCmin
        '
        Me.ADCmin.ItemLinks.Add(Me.BarButtonItem36)
        Me.ADCmin.Name = "ADCmin"
        Me.ADCmin.Text = "ADC Input Control"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem44)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem45)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem46)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Multichannel Analyzer"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem47)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem48)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem51)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Acquisition Control"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarEditItem2)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarToggleSwitchItem3)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem52)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "Waveform Acquisition"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup6})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Plot"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem20)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem21)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem39)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Real Time"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem32)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem29)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem30)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem31)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem33)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Zoom Tools"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.ConnectedInstrumentLabel)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.Messages)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 1043)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.ribbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1903, 23)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 147)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1903, 896)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem1"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Time Base"
        Me.BarButtonItem6.Glyph = Global.DDE_Control.My.Resources.Resources.orange_time_512
        Me.BarButtonItem6.Id = 4
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BarToggleSwitchItem1
        '
        Me.BarToggleSwitchItem1.BindableChecked = True
        Me.BarToggleSwitchItem1.Caption = "CH 1"
        Me.BarToggleSwitchItem1.Checked = True
        Me.BarToggleSwitchItem1.Id = 9
        Me.BarToggleSwitchItem1.Name = "BarToggleSwitchItem1"
        ToolTipTitleItem71.Text = "CH1 Selector"
        ToolTipItem71.LeftIndent = 6
        ToolTipItem71.Text = "Open tabs related to Channel 1"
        SuperToolTip71.Items.Add(ToolTipTitleItem71)
        SuperToolTip71.Items.Add(ToolTipItem71)
        Me.BarToggleSwitchItem1.SuperTip = SuperToolTip71
        '
        'AlertControl1
        '
        Me.AlertControl1.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.SlideHorizontal
        '
        'RadialMenu1
        '
        Me.RadialMenu1.ItemLinks.Add(Me.BarButtonItem49)
        Me.RadialMenu1.ItemLinks.Add(Me.BarButtonItem50)
        Me.RadialMenu1.Name = "RadialMenu1"
        Me.RadialMenu1.Ribbon = Me.ribbonControl1
        '
        'DDEMainWin
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.ClientSize = New System.Drawing.Size(1903, 1066)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.ribbonControl1)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DDEMainWin"
        Me.Ribbon = Me.ribbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "RENVOLOR Digital Detector Emulator Control Software (powered by TelsaLio)"
        CType(Me.ribbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel

    Friend WithEvents WidgetView1 As DevExpress.XtraBars.Docking2010.Views.Widget.WidgetView
    Friend WithEvents ColumnDefinition1 As DevExpress.XtraBars.Docking2010.Views.Widget.ColumnDefinition
    Friend WithEvents RowDefinition1 As DevExpress.XtraBars.Docking2010.Views.Widget.RowDefinition
    Friend WithEvents StackGroup1 As DevExpress.XtraBars.Docking2010.Views.Widget.StackGroup
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents controlCH1 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents controlCH2 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuLoadCfg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuSaveCfg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ZoomMode As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ADCin As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents ADCmin As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem38 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CH1ON As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents CH2ON As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarToggleSwitchItem1 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents BarButtonItem41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem43 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarToggleSwitchItem2 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents BarButtonItem44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem46 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents ConnectedInstrumentLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem49 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RadialMenu1 As DevExpress.XtraBars.Ribbon.RadialMenu
    Friend WithEvents BarButtonItem51 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarToggleSwitchItem3 As DevExpress.XtraBars.BarToggleSwitchItem
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Messages As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem53 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

End Class
