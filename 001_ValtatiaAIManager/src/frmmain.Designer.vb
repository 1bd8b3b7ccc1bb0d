<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("HomeRibbon")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("HomeGroup")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Database")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Database")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me._frmSettings_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmSettings_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmSettings_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmSettings_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.uebLeftMenu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssFirstColumn = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssTotalRecords = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssDBName = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssServerName = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusStrip1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._StatusStrip1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._StatusStrip1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uebLeftMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_frmSettings_Toolbars_Dock_Area_Left
        '
        Me._frmSettings_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmSettings_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmSettings_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmSettings_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmSettings_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmSettings_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 156)
        Me._frmSettings_Toolbars_Dock_Area_Left.Name = "_frmSettings_Toolbars_Dock_Area_Left"
        Me._frmSettings_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 538)
        Me._frmSettings_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = Global.Valtatia.AI.Manager.My.Resources.Resources.Logo32_32
        Me.UltraToolbarsManager1.Ribbon.GroupBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraToolbarsManager1.Ribbon.GroupSettings.CaptionAppearance = Appearance1
        RibbonTab1.Caption = "Home"
        RibbonGroup1.Caption = ""
        ButtonTool2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Appearance2.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Settings64
        ButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        ButtonTool1.SharedPropsInternal.Caption = "Configuration"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool4})
        '
        '_frmSettings_Toolbars_Dock_Area_Right
        '
        Me._frmSettings_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmSettings_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmSettings_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmSettings_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmSettings_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmSettings_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 156)
        Me._frmSettings_Toolbars_Dock_Area_Right.Name = "_frmSettings_Toolbars_Dock_Area_Right"
        Me._frmSettings_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 538)
        Me._frmSettings_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmSettings_Toolbars_Dock_Area_Top
        '
        Me._frmSettings_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmSettings_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmSettings_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmSettings_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmSettings_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmSettings_Toolbars_Dock_Area_Top.Name = "_frmSettings_Toolbars_Dock_Area_Top"
        Me._frmSettings_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(800, 156)
        Me._frmSettings_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmSettings_Toolbars_Dock_Area_Bottom
        '
        Me._frmSettings_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmSettings_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmSettings_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmSettings_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmSettings_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 694)
        Me._frmSettings_Toolbars_Dock_Area_Bottom.Name = "_frmSettings_Toolbars_Dock_Area_Bottom"
        Me._frmSettings_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(800, 0)
        Me._frmSettings_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'uebLeftMenu
        '
        Me.uebLeftMenu.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarItem1.Key = "Myob API"
        Appearance3.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Connected64
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance3
        UltraExplorerBarItem1.Text = "Myob API"
        UltraExplorerBarItem2.Key = "Myob Customers"
        Appearance4.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Group_of_Users64
        UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance4
        UltraExplorerBarItem2.Text = "Customers"
        UltraExplorerBarItem3.Key = "Myob Items"
        Appearance5.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Application64
        UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance = Appearance5
        UltraExplorerBarItem3.Text = "Items"
        UltraExplorerBarItem4.Key = "Myob Sale Orders"
        Appearance6.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.CardboardBoxOpenWithDollarSign64
        UltraExplorerBarItem4.Settings.AppearancesSmall.Appearance = Appearance6
        UltraExplorerBarItem4.Text = "Sale Orders"
        UltraExplorerBarItem5.Key = "Myob Stocktakes"
        Appearance7.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.BarcodeScannerBlue64
        UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance7
        UltraExplorerBarItem5.Text = "Stocktakes"
        UltraExplorerBarItem6.Key = "Myob Invoices"
        Appearance8.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.CardboardBoxOpenWithDollarSign64
        UltraExplorerBarItem6.Settings.AppearancesSmall.Appearance = Appearance8
        UltraExplorerBarItem6.Text = "Invoices"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6})
        UltraExplorerBarGroup1.Key = "MYOB"
        UltraExplorerBarGroup1.Text = "MYOB"
        UltraExplorerBarGroup1.Visible = False
        UltraExplorerBarItem7.Key = "MyOBAdv API"
        Appearance9.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Connected64
        UltraExplorerBarItem7.Settings.AppearancesSmall.Appearance = Appearance9
        UltraExplorerBarItem7.Text = "API"
        UltraExplorerBarItem8.Key = "MyOBAdv Production Orders"
        Appearance10.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Application64
        UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance10
        UltraExplorerBarItem8.Text = "Production Orders"
        UltraExplorerBarItem9.Key = "MyOBAdv Sale Orders"
        Appearance11.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.CardboardBoxOpenWithDollarSign64
        UltraExplorerBarItem9.Settings.AppearancesSmall.Appearance = Appearance11
        UltraExplorerBarItem9.Text = "Sale Orders"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9})
        UltraExplorerBarGroup2.Key = "MYOB ADVANCED"
        UltraExplorerBarGroup2.Text = "MYOB ADVANCED"
        UltraExplorerBarGroup2.Visible = False
        UltraExplorerBarItem10.Key = "NetSuite API"
        Appearance12.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.GlobeRefresh64
        UltraExplorerBarItem10.Settings.AppearancesSmall.Appearance = Appearance12
        UltraExplorerBarItem10.Text = "NetSuite API"
        UltraExplorerBarItem11.Key = "BrivoRix API"
        Appearance13.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Connected64
        UltraExplorerBarItem11.Settings.AppearancesSmall.Appearance = Appearance13
        UltraExplorerBarItem11.Text = "BrivoRix API"
        UltraExplorerBarItem12.Key = "Options"
        Appearance14.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Sitemap64
        UltraExplorerBarItem12.Settings.AppearancesSmall.Appearance = Appearance14
        UltraExplorerBarItem12.Text = "Options"
        UltraExplorerBarItem12.Visible = False
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem10, UltraExplorerBarItem11, UltraExplorerBarItem12})
        UltraExplorerBarGroup3.Key = "BrivoRix - NetSuite"
        UltraExplorerBarGroup3.Text = "BrivoRix - NetSuite"
        UltraExplorerBarGroup3.Visible = False
        UltraExplorerBarItem13.Key = "Kounta API"
        Appearance15.Image = Global.Valtatia.AI.Manager.My.Resources.Resources.Connected64
        UltraExplorerBarItem13.Settings.AppearancesSmall.Appearance = Appearance15
        UltraExplorerBarItem13.Text = "Kounta API"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem13})
        UltraExplorerBarGroup4.Key = "KOUNTA"
        UltraExplorerBarGroup4.Text = "KOUNTA"
        UltraExplorerBarGroup4.Visible = False
        Me.uebLeftMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Appearance16.FontData.SizeInPoints = 10.0!
        Me.uebLeftMenu.ItemSettings.AppearancesSmall.Appearance = Appearance16
        Me.uebLeftMenu.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.HighlightEntireItem
        Me.uebLeftMenu.Location = New System.Drawing.Point(8, 156)
        Me.uebLeftMenu.Name = "uebLeftMenu"
        Me.uebLeftMenu.Size = New System.Drawing.Size(226, 538)
        Me.uebLeftMenu.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
        Me.uebLeftMenu.TabIndex = 4
        Me.uebLeftMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uebLeftMenu.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Windows7
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(234, 156)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 175
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 538)
        Me.UltraSplitter1.TabIndex = 9
        '
        'StatusStrip1
        '
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssFirstColumn, Me.tssTotalRecords, Me.tssVersion, Me.tssDBName, Me.tssServerName})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 694)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 24)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 14
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssFirstColumn
        '
        Me.tssFirstColumn.AutoSize = False
        Me.tssFirstColumn.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssFirstColumn.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssFirstColumn.Name = "tssFirstColumn"
        Me.tssFirstColumn.Size = New System.Drawing.Size(226, 19)
        '
        'tssTotalRecords
        '
        Me.tssTotalRecords.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssTotalRecords.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssTotalRecords.Name = "tssTotalRecords"
        Me.tssTotalRecords.Size = New System.Drawing.Size(118, 19)
        Me.tssTotalRecords.Spring = True
        Me.tssTotalRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssVersion
        '
        Me.tssVersion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssVersion.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssVersion.Name = "tssVersion"
        Me.tssVersion.Size = New System.Drawing.Size(79, 19)
        Me.tssVersion.Text = "Version: 1.0.1"
        '
        'tssDBName
        '
        Me.tssDBName.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssDBName.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssDBName.Name = "tssDBName"
        Me.tssDBName.Size = New System.Drawing.Size(210, 19)
        Me.tssDBName.Text = "Database: ValtatiaAccountingInterface"
        '
        'tssServerName
        '
        Me.tssServerName.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tssServerName.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tssServerName.Name = "tssServerName"
        Me.tssServerName.Size = New System.Drawing.Size(152, 19)
        Me.tssServerName.Text = "Server Name: .\SQLExpress"
        '
        '_StatusStrip1_Toolbars_Dock_Area_Left
        '
        Me._StatusStrip1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._StatusStrip1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._StatusStrip1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._StatusStrip1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._StatusStrip1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._StatusStrip1_Toolbars_Dock_Area_Left.Name = "_StatusStrip1_Toolbars_Dock_Area_Left"
        Me._StatusStrip1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 0)
        '
        '_StatusStrip1_Toolbars_Dock_Area_Right
        '
        Me._StatusStrip1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._StatusStrip1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._StatusStrip1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._StatusStrip1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._StatusStrip1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(0, 0)
        Me._StatusStrip1_Toolbars_Dock_Area_Right.Name = "_StatusStrip1_Toolbars_Dock_Area_Right"
        Me._StatusStrip1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 0)
        '
        '_StatusStrip1_Toolbars_Dock_Area_Top
        '
        Me._StatusStrip1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._StatusStrip1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._StatusStrip1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._StatusStrip1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._StatusStrip1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._StatusStrip1_Toolbars_Dock_Area_Top.Name = "_StatusStrip1_Toolbars_Dock_Area_Top"
        Me._StatusStrip1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(0, 0)
        '
        '_StatusStrip1_Toolbars_Dock_Area_Bottom
        '
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 0)
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.Name = "_StatusStrip1_Toolbars_Dock_Area_Bottom"
        Me._StatusStrip1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(0, 0)
        '
        'UltraTabbedMdiManager1
        '
        Me.UltraTabbedMdiManager1.MdiParent = Me
        Me.UltraTabbedMdiManager1.TabGroupSettings.CloseButtonLocation = Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tab
        Me.UltraTabbedMdiManager1.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2007
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 718)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.uebLeftMenu)
        Me.Controls.Add(Me._frmSettings_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmSettings_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmSettings_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me._frmSettings_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "Form Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebLeftMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmSettings_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmSettings_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmSettings_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmSettings_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents uebLeftMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents _StatusStrip1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _StatusStrip1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _StatusStrip1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _StatusStrip1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents tssDBName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssServerName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssTotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssFirstColumn As System.Windows.Forms.ToolStripStatusLabel

End Class
