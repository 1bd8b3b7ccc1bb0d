<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguration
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
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("HomeRibbon")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("HomeGroup")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save And Close")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cancel")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save And Close")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cancel")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.tabDatabase = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnTestDBConnection = New System.Windows.Forms.Button()
        Me.rdbUseSQLAuth = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rdbUseWindowsAuth = New System.Windows.Forms.RadioButton()
        Me.txtServerName = New System.Windows.Forms.TextBox()
        Me.txtConnectionTimeout = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.tabInterface = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grpInterface = New System.Windows.Forms.GroupBox()
        Me.rdbIntfMYOBAdv = New System.Windows.Forms.RadioButton()
        Me.rdbIntfKounta = New System.Windows.Forms.RadioButton()
        Me.rdbIntfBrivoRixNetSuite = New System.Windows.Forms.RadioButton()
        Me.rdbIntfXero = New System.Windows.Forms.RadioButton()
        Me.rdbIntfMYOB = New System.Windows.Forms.RadioButton()
        Me.chkIntfeEnable = New System.Windows.Forms.CheckBox()
        Me.tabSchedule = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.numSyncServiceInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmConfiguration_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmConfiguration_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmConfiguration_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.chkValtatiaLogic = New System.Windows.Forms.CheckBox()
        Me.tabDatabase.SuspendLayout()
        Me.tabInterface.SuspendLayout()
        Me.grpInterface.SuspendLayout()
        Me.tabSchedule.SuspendLayout()
        CType(Me.numSyncServiceInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.btnTestDBConnection)
        Me.tabDatabase.Controls.Add(Me.rdbUseSQLAuth)
        Me.tabDatabase.Controls.Add(Me.Label1)
        Me.tabDatabase.Controls.Add(Me.rdbUseWindowsAuth)
        Me.tabDatabase.Controls.Add(Me.txtServerName)
        Me.tabDatabase.Controls.Add(Me.txtConnectionTimeout)
        Me.tabDatabase.Controls.Add(Me.Label2)
        Me.tabDatabase.Controls.Add(Me.Label5)
        Me.tabDatabase.Controls.Add(Me.txtDatabase)
        Me.tabDatabase.Controls.Add(Me.txtPassword)
        Me.tabDatabase.Controls.Add(Me.Label3)
        Me.tabDatabase.Controls.Add(Me.Label4)
        Me.tabDatabase.Controls.Add(Me.txtUserName)
        Me.tabDatabase.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(371, 281)
        '
        'btnTestDBConnection
        '
        Me.btnTestDBConnection.Location = New System.Drawing.Point(183, 214)
        Me.btnTestDBConnection.Name = "btnTestDBConnection"
        Me.btnTestDBConnection.Size = New System.Drawing.Size(160, 23)
        Me.btnTestDBConnection.TabIndex = 8
        Me.btnTestDBConnection.Text = "Test Database Connection"
        Me.btnTestDBConnection.UseVisualStyleBackColor = True
        '
        'rdbUseSQLAuth
        '
        Me.rdbUseSQLAuth.AutoSize = True
        Me.rdbUseSQLAuth.Location = New System.Drawing.Point(8, 94)
        Me.rdbUseSQLAuth.Name = "rdbUseSQLAuth"
        Me.rdbUseSQLAuth.Size = New System.Drawing.Size(173, 17)
        Me.rdbUseSQLAuth.TabIndex = 4
        Me.rdbUseSQLAuth.Text = "Use SQL Server Authentication"
        Me.rdbUseSQLAuth.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Server Name:"
        '
        'rdbUseWindowsAuth
        '
        Me.rdbUseWindowsAuth.AutoSize = True
        Me.rdbUseWindowsAuth.Checked = True
        Me.rdbUseWindowsAuth.Location = New System.Drawing.Point(8, 70)
        Me.rdbUseWindowsAuth.Name = "rdbUseWindowsAuth"
        Me.rdbUseWindowsAuth.Size = New System.Drawing.Size(162, 17)
        Me.rdbUseWindowsAuth.TabIndex = 3
        Me.rdbUseWindowsAuth.TabStop = True
        Me.rdbUseWindowsAuth.Text = "Use Windows Authentication"
        Me.rdbUseWindowsAuth.UseVisualStyleBackColor = True
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(128, 13)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(215, 20)
        Me.txtServerName.TabIndex = 1
        '
        'txtConnectionTimeout
        '
        Me.txtConnectionTimeout.Location = New System.Drawing.Point(128, 172)
        Me.txtConnectionTimeout.Name = "txtConnectionTimeout"
        Me.txtConnectionTimeout.Size = New System.Drawing.Size(215, 20)
        Me.txtConnectionTimeout.TabIndex = 7
        Me.txtConnectionTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Database:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Connection timeout:"
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(128, 39)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(215, 20)
        Me.txtDatabase.TabIndex = 2
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(128, 146)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(215, 20)
        Me.txtPassword.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Username:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Password:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(128, 120)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(215, 20)
        Me.txtUserName.TabIndex = 5
        '
        'tabInterface
        '
        Me.tabInterface.Controls.Add(Me.grpInterface)
        Me.tabInterface.Controls.Add(Me.chkIntfeEnable)
        Me.tabInterface.Location = New System.Drawing.Point(2, 24)
        Me.tabInterface.Name = "tabInterface"
        Me.tabInterface.Size = New System.Drawing.Size(371, 281)
        '
        'grpInterface
        '
        Me.grpInterface.Controls.Add(Me.chkValtatiaLogic)
        Me.grpInterface.Controls.Add(Me.rdbIntfMYOBAdv)
        Me.grpInterface.Controls.Add(Me.rdbIntfKounta)
        Me.grpInterface.Controls.Add(Me.rdbIntfBrivoRixNetSuite)
        Me.grpInterface.Controls.Add(Me.rdbIntfXero)
        Me.grpInterface.Controls.Add(Me.rdbIntfMYOB)
        Me.grpInterface.Location = New System.Drawing.Point(1, 40)
        Me.grpInterface.Name = "grpInterface"
        Me.grpInterface.Size = New System.Drawing.Size(366, 237)
        Me.grpInterface.TabIndex = 1
        Me.grpInterface.TabStop = False
        Me.grpInterface.Text = "Interface"
        '
        'rdbIntfMYOBAdv
        '
        Me.rdbIntfMYOBAdv.AutoSize = True
        Me.rdbIntfMYOBAdv.Location = New System.Drawing.Point(21, 43)
        Me.rdbIntfMYOBAdv.Name = "rdbIntfMYOBAdv"
        Me.rdbIntfMYOBAdv.Size = New System.Drawing.Size(108, 17)
        Me.rdbIntfMYOBAdv.TabIndex = 1
        Me.rdbIntfMYOBAdv.Text = "MYOB Advanced"
        Me.rdbIntfMYOBAdv.UseVisualStyleBackColor = True
        '
        'rdbIntfKounta
        '
        Me.rdbIntfKounta.AutoSize = True
        Me.rdbIntfKounta.Location = New System.Drawing.Point(21, 112)
        Me.rdbIntfKounta.Name = "rdbIntfKounta"
        Me.rdbIntfKounta.Size = New System.Drawing.Size(59, 17)
        Me.rdbIntfKounta.TabIndex = 4
        Me.rdbIntfKounta.Text = "Kounta"
        Me.rdbIntfKounta.UseVisualStyleBackColor = True
        '
        'rdbIntfBrivoRixNetSuite
        '
        Me.rdbIntfBrivoRixNetSuite.AutoSize = True
        Me.rdbIntfBrivoRixNetSuite.Location = New System.Drawing.Point(21, 89)
        Me.rdbIntfBrivoRixNetSuite.Name = "rdbIntfBrivoRixNetSuite"
        Me.rdbIntfBrivoRixNetSuite.Size = New System.Drawing.Size(113, 17)
        Me.rdbIntfBrivoRixNetSuite.TabIndex = 3
        Me.rdbIntfBrivoRixNetSuite.Text = "BrivoRix - NetSuite"
        Me.rdbIntfBrivoRixNetSuite.UseVisualStyleBackColor = True
        '
        'rdbIntfXero
        '
        Me.rdbIntfXero.AutoSize = True
        Me.rdbIntfXero.Location = New System.Drawing.Point(21, 66)
        Me.rdbIntfXero.Name = "rdbIntfXero"
        Me.rdbIntfXero.Size = New System.Drawing.Size(47, 17)
        Me.rdbIntfXero.TabIndex = 2
        Me.rdbIntfXero.Text = "Xero"
        Me.rdbIntfXero.UseVisualStyleBackColor = True
        '
        'rdbIntfMYOB
        '
        Me.rdbIntfMYOB.AutoSize = True
        Me.rdbIntfMYOB.Checked = True
        Me.rdbIntfMYOB.Location = New System.Drawing.Point(21, 20)
        Me.rdbIntfMYOB.Name = "rdbIntfMYOB"
        Me.rdbIntfMYOB.Size = New System.Drawing.Size(127, 17)
        Me.rdbIntfMYOB.TabIndex = 0
        Me.rdbIntfMYOB.TabStop = True
        Me.rdbIntfMYOB.Text = "MYOB Account Right"
        Me.rdbIntfMYOB.UseVisualStyleBackColor = True
        '
        'chkIntfeEnable
        '
        Me.chkIntfeEnable.AutoSize = True
        Me.chkIntfeEnable.Location = New System.Drawing.Point(5, 16)
        Me.chkIntfeEnable.Name = "chkIntfeEnable"
        Me.chkIntfeEnable.Size = New System.Drawing.Size(59, 17)
        Me.chkIntfeEnable.TabIndex = 0
        Me.chkIntfeEnable.Text = "Enable"
        Me.chkIntfeEnable.UseVisualStyleBackColor = True
        '
        'tabSchedule
        '
        Me.tabSchedule.Controls.Add(Me.numSyncServiceInterval)
        Me.tabSchedule.Controls.Add(Me.Label7)
        Me.tabSchedule.Controls.Add(Me.Label6)
        Me.tabSchedule.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabSchedule.Name = "tabSchedule"
        Me.tabSchedule.Size = New System.Drawing.Size(371, 281)
        '
        'numSyncServiceInterval
        '
        Me.numSyncServiceInterval.Location = New System.Drawing.Point(128, 14)
        Me.numSyncServiceInterval.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numSyncServiceInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSyncServiceInterval.Name = "numSyncServiceInterval"
        Me.numSyncServiceInterval.Size = New System.Drawing.Size(128, 20)
        Me.numSyncServiceInterval.TabIndex = 10
        Me.numSyncServiceInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(262, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "(seconds)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Service Interval:"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = My.Resources.Resources.Logo32_32
        RibbonTab2.Caption = "Home"
        RibbonGroup2.Caption = ""
        ButtonTool2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup2})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab2})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Appearance1.Image = My.Resources.Resources.DatabaseConfigure64
        Me.UltraToolbarsManager1.ToolbarSettings.Appearance = Appearance1
        Appearance4.Image = My.Resources.Resources.Save64
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
        ButtonTool4.SharedPropsInternal.Caption = "Save And Close"
        Appearance5.Image = My.Resources.Resources.Cancel64
        ButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        ButtonTool1.SharedPropsInternal.Caption = "Cancel"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool1})
        '
        '_frmConfiguration_Toolbars_Dock_Area_Left
        '
        Me._frmConfiguration_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmConfiguration_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmConfiguration_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmConfiguration_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmConfiguration_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmConfiguration_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 162)
        Me._frmConfiguration_Toolbars_Dock_Area_Left.Name = "_frmConfiguration_Toolbars_Dock_Area_Left"
        Me._frmConfiguration_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 307)
        Me._frmConfiguration_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmConfiguration_Toolbars_Dock_Area_Right
        '
        Me._frmConfiguration_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmConfiguration_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmConfiguration_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmConfiguration_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmConfiguration_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmConfiguration_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(383, 162)
        Me._frmConfiguration_Toolbars_Dock_Area_Right.Name = "_frmConfiguration_Toolbars_Dock_Area_Right"
        Me._frmConfiguration_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 307)
        Me._frmConfiguration_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmConfiguration_Toolbars_Dock_Area_Top
        '
        Me._frmConfiguration_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmConfiguration_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmConfiguration_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmConfiguration_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmConfiguration_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmConfiguration_Toolbars_Dock_Area_Top.Name = "_frmConfiguration_Toolbars_Dock_Area_Top"
        Me._frmConfiguration_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(391, 162)
        Me._frmConfiguration_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmConfiguration_Toolbars_Dock_Area_Bottom
        '
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 469)
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.Name = "_frmConfiguration_Toolbars_Dock_Area_Bottom"
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(391, 8)
        Me._frmConfiguration_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.tabDatabase)
        Me.UltraTabControl1.Controls.Add(Me.tabInterface)
        Me.UltraTabControl1.Controls.Add(Me.tabSchedule)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 162)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(375, 307)
        Me.UltraTabControl1.TabIndex = 9
        UltraTab1.TabPage = Me.tabDatabase
        UltraTab1.Text = "Database"
        UltraTab2.TabPage = Me.tabInterface
        UltraTab2.Text = "Interface"
        UltraTab3.TabPage = Me.tabSchedule
        UltraTab3.Text = "Synchronization"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(371, 281)
        '
        'chkValtatiaLogic
        '
        Me.chkValtatiaLogic.AutoSize = True
        Me.chkValtatiaLogic.Location = New System.Drawing.Point(233, 20)
        Me.chkValtatiaLogic.Name = "chkValtatiaLogic"
        Me.chkValtatiaLogic.Size = New System.Drawing.Size(60, 17)
        Me.chkValtatiaLogic.TabIndex = 5
        Me.chkValtatiaLogic.Text = "Valtatia"
        Me.chkValtatiaLogic.UseVisualStyleBackColor = True
        '
        'frmConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 477)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me._frmConfiguration_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmConfiguration_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmConfiguration_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmConfiguration_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuration"
        Me.tabDatabase.ResumeLayout(False)
        Me.tabDatabase.PerformLayout()
        Me.tabInterface.ResumeLayout(False)
        Me.tabInterface.PerformLayout()
        Me.grpInterface.ResumeLayout(False)
        Me.grpInterface.PerformLayout()
        Me.tabSchedule.ResumeLayout(False)
        Me.tabSchedule.PerformLayout()
        CType(Me.numSyncServiceInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmConfiguration_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmConfiguration_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmConfiguration_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmConfiguration_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents txtServerName As Windows.Forms.TextBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents txtConnectionTimeout As Windows.Forms.TextBox
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents txtPassword As Windows.Forms.TextBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents txtUserName As Windows.Forms.TextBox
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents txtDatabase As Windows.Forms.TextBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents rdbUseSQLAuth As Windows.Forms.RadioButton
    Friend WithEvents rdbUseWindowsAuth As Windows.Forms.RadioButton
    Friend WithEvents btnTestDBConnection As Windows.Forms.Button
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabDatabase As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabInterface As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkIntfeEnable As Windows.Forms.CheckBox
    Friend WithEvents grpInterface As Windows.Forms.GroupBox
    Friend WithEvents rdbIntfMYOB As Windows.Forms.RadioButton
    Friend WithEvents rdbIntfBrivoRixNetSuite As Windows.Forms.RadioButton
    Friend WithEvents rdbIntfXero As Windows.Forms.RadioButton
    Friend WithEvents tabSchedule As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents numSyncServiceInterval As Windows.Forms.NumericUpDown
    Friend WithEvents rdbIntfKounta As Windows.Forms.RadioButton
    Friend WithEvents rdbIntfMYOBAdv As Windows.Forms.RadioButton
    Friend WithEvents chkValtatiaLogic As Windows.Forms.CheckBox
End Class
