<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrivoRixAPI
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("HomeRibbon")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("HomeGroup")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.grbDatabase = New System.Windows.Forms.GroupBox()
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dtpScheduleAt = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnTestGetPO = New System.Windows.Forms.Button()
        Me.btnStartSyncingData = New System.Windows.Forms.Button()
        Me.btnStartBrivoRix = New System.Windows.Forms.Button()
        Me.btnDownloadSuppliersFromNS = New System.Windows.Forms.Button()
        Me.btnDownloadCustomersFromNS = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSupplierTypeID = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCustomerTypeID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDefaultCurrencyID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAppUserName = New System.Windows.Forms.TextBox()
        Me.bgwDownloadlCustomers = New System.ComponentModel.BackgroundWorker()
        Me.bgwDownloadSuppliers = New System.ComponentModel.BackgroundWorker()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbDatabase.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.GroupBorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraToolbarsManager1.Ribbon.GroupSettings.CaptionAppearance = Appearance1
        RibbonTab1.Caption = "Home"
        RibbonGroup1.Caption = ""
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1})
        RibbonTab1.MergeOrder = 1
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Appearance9.Image = My.Resources.Resources.Save64
        ButtonTool11.SharedPropsInternal.AppearancesLarge.Appearance = Appearance9
        ButtonTool11.SharedPropsInternal.Caption = "Save"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11})
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Left
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 160)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Left"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 575)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Right
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 160)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Right"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 575)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Top
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Top"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(800, 160)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 735)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(800, 8)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'grbDatabase
        '
        Me.grbDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatabase.Controls.Add(Me.btnTestDBConnection)
        Me.grbDatabase.Controls.Add(Me.rdbUseSQLAuth)
        Me.grbDatabase.Controls.Add(Me.Label1)
        Me.grbDatabase.Controls.Add(Me.rdbUseWindowsAuth)
        Me.grbDatabase.Controls.Add(Me.txtServerName)
        Me.grbDatabase.Controls.Add(Me.txtConnectionTimeout)
        Me.grbDatabase.Controls.Add(Me.Label2)
        Me.grbDatabase.Controls.Add(Me.Label5)
        Me.grbDatabase.Controls.Add(Me.txtDatabase)
        Me.grbDatabase.Controls.Add(Me.txtPassword)
        Me.grbDatabase.Controls.Add(Me.Label3)
        Me.grbDatabase.Controls.Add(Me.Label4)
        Me.grbDatabase.Controls.Add(Me.txtUserName)
        Me.grbDatabase.Location = New System.Drawing.Point(6, 10)
        Me.grbDatabase.Name = "grbDatabase"
        Me.grbDatabase.Size = New System.Drawing.Size(772, 250)
        Me.grbDatabase.TabIndex = 2
        Me.grbDatabase.TabStop = False
        Me.grbDatabase.Text = "BrivoRix Database"
        '
        'btnTestDBConnection
        '
        Me.btnTestDBConnection.Location = New System.Drawing.Point(146, 213)
        Me.btnTestDBConnection.Name = "btnTestDBConnection"
        Me.btnTestDBConnection.Size = New System.Drawing.Size(160, 23)
        Me.btnTestDBConnection.TabIndex = 21
        Me.btnTestDBConnection.Text = "Test Database Connection"
        Me.btnTestDBConnection.UseVisualStyleBackColor = True
        '
        'rdbUseSQLAuth
        '
        Me.rdbUseSQLAuth.AutoSize = True
        Me.rdbUseSQLAuth.Location = New System.Drawing.Point(26, 109)
        Me.rdbUseSQLAuth.Name = "rdbUseSQLAuth"
        Me.rdbUseSQLAuth.Size = New System.Drawing.Size(173, 17)
        Me.rdbUseSQLAuth.TabIndex = 17
        Me.rdbUseSQLAuth.Text = "Use SQL Server Authentication"
        Me.rdbUseSQLAuth.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Server Name:"
        '
        'rdbUseWindowsAuth
        '
        Me.rdbUseWindowsAuth.AutoSize = True
        Me.rdbUseWindowsAuth.Checked = True
        Me.rdbUseWindowsAuth.Location = New System.Drawing.Point(26, 85)
        Me.rdbUseWindowsAuth.Name = "rdbUseWindowsAuth"
        Me.rdbUseWindowsAuth.Size = New System.Drawing.Size(162, 17)
        Me.rdbUseWindowsAuth.TabIndex = 16
        Me.rdbUseWindowsAuth.TabStop = True
        Me.rdbUseWindowsAuth.Text = "Use Windows Authentication"
        Me.rdbUseWindowsAuth.UseVisualStyleBackColor = True
        '
        'txtServerName
        '
        Me.txtServerName.Location = New System.Drawing.Point(146, 28)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(527, 20)
        Me.txtServerName.TabIndex = 14
        '
        'txtConnectionTimeout
        '
        Me.txtConnectionTimeout.Location = New System.Drawing.Point(146, 187)
        Me.txtConnectionTimeout.Name = "txtConnectionTimeout"
        Me.txtConnectionTimeout.Size = New System.Drawing.Size(527, 20)
        Me.txtConnectionTimeout.TabIndex = 20
        Me.txtConnectionTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Database:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Connection timeout:"
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(146, 54)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(527, 20)
        Me.txtDatabase.TabIndex = 15
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(146, 161)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(527, 20)
        Me.txtPassword.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Username:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Password:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(146, 135)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(527, 20)
        Me.txtUserName.TabIndex = 18
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.btnTestGetPO)
        Me.Panel1.Controls.Add(Me.btnStartSyncingData)
        Me.Panel1.Controls.Add(Me.btnStartBrivoRix)
        Me.Panel1.Controls.Add(Me.btnDownloadSuppliersFromNS)
        Me.Panel1.Controls.Add(Me.btnDownloadCustomersFromNS)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.grbDatabase)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 575)
        Me.Panel1.TabIndex = 29
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.dtpScheduleAt)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(773, 58)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Download Customer and Supplier Schedule"
        '
        'dtpScheduleAt
        '
        Me.dtpScheduleAt.CustomFormat = "hh:mm tt"
        Me.dtpScheduleAt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpScheduleAt.Location = New System.Drawing.Point(147, 20)
        Me.dtpScheduleAt.Name = "dtpScheduleAt"
        Me.dtpScheduleAt.ShowUpDown = True
        Me.dtpScheduleAt.Size = New System.Drawing.Size(94, 20)
        Me.dtpScheduleAt.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Daily Start:"
        '
        'btnTestGetPO
        '
        Me.btnTestGetPO.Location = New System.Drawing.Point(379, 499)
        Me.btnTestGetPO.Name = "btnTestGetPO"
        Me.btnTestGetPO.Size = New System.Drawing.Size(221, 23)
        Me.btnTestGetPO.TabIndex = 23
        Me.btnTestGetPO.Text = "Get PO (Test)"
        Me.btnTestGetPO.UseVisualStyleBackColor = True
        Me.btnTestGetPO.Visible = False
        '
        'btnStartSyncingData
        '
        Me.btnStartSyncingData.Location = New System.Drawing.Point(379, 528)
        Me.btnStartSyncingData.Name = "btnStartSyncingData"
        Me.btnStartSyncingData.Size = New System.Drawing.Size(221, 23)
        Me.btnStartSyncingData.TabIndex = 23
        Me.btnStartSyncingData.Text = "Start Syncing Data To NetSuite (Test)"
        Me.btnStartSyncingData.UseVisualStyleBackColor = True
        Me.btnStartSyncingData.Visible = False
        '
        'btnStartBrivoRix
        '
        Me.btnStartBrivoRix.Location = New System.Drawing.Point(152, 528)
        Me.btnStartBrivoRix.Name = "btnStartBrivoRix"
        Me.btnStartBrivoRix.Size = New System.Drawing.Size(221, 23)
        Me.btnStartBrivoRix.TabIndex = 23
        Me.btnStartBrivoRix.Text = "Start BrivoRix Notification (Test)"
        Me.btnStartBrivoRix.UseVisualStyleBackColor = True
        Me.btnStartBrivoRix.Visible = False
        '
        'btnDownloadSuppliersFromNS
        '
        Me.btnDownloadSuppliersFromNS.Location = New System.Drawing.Point(379, 470)
        Me.btnDownloadSuppliersFromNS.Name = "btnDownloadSuppliersFromNS"
        Me.btnDownloadSuppliersFromNS.Size = New System.Drawing.Size(221, 23)
        Me.btnDownloadSuppliersFromNS.TabIndex = 22
        Me.btnDownloadSuppliersFromNS.Text = "Download Suppliers From NetSuite"
        Me.btnDownloadSuppliersFromNS.UseVisualStyleBackColor = True
        '
        'btnDownloadCustomersFromNS
        '
        Me.btnDownloadCustomersFromNS.Location = New System.Drawing.Point(152, 470)
        Me.btnDownloadCustomersFromNS.Name = "btnDownloadCustomersFromNS"
        Me.btnDownloadCustomersFromNS.Size = New System.Drawing.Size(221, 23)
        Me.btnDownloadCustomersFromNS.TabIndex = 22
        Me.btnDownloadCustomersFromNS.Text = "Download Customers From NetSuite"
        Me.btnDownloadCustomersFromNS.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtSupplierTypeID)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtCustomerTypeID)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtDefaultCurrencyID)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtAppUserName)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 331)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(772, 133)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General"
        '
        'txtSupplierTypeID
        '
        Me.txtSupplierTypeID.Location = New System.Drawing.Point(146, 101)
        Me.txtSupplierTypeID.Name = "txtSupplierTypeID"
        Me.txtSupplierTypeID.Size = New System.Drawing.Size(527, 20)
        Me.txtSupplierTypeID.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Supplier Type ID:"
        '
        'txtCustomerTypeID
        '
        Me.txtCustomerTypeID.Location = New System.Drawing.Point(146, 75)
        Me.txtCustomerTypeID.Name = "txtCustomerTypeID"
        Me.txtCustomerTypeID.Size = New System.Drawing.Size(527, 20)
        Me.txtCustomerTypeID.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Customer Type ID:"
        '
        'txtDefaultCurrencyID
        '
        Me.txtDefaultCurrencyID.Location = New System.Drawing.Point(146, 49)
        Me.txtDefaultCurrencyID.Name = "txtDefaultCurrencyID"
        Me.txtDefaultCurrencyID.Size = New System.Drawing.Size(527, 20)
        Me.txtDefaultCurrencyID.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Default Currency ID:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Username:"
        '
        'txtAppUserName
        '
        Me.txtAppUserName.Location = New System.Drawing.Point(146, 23)
        Me.txtAppUserName.Name = "txtAppUserName"
        Me.txtAppUserName.Size = New System.Drawing.Size(527, 20)
        Me.txtAppUserName.TabIndex = 1
        '
        'bgwDownloadlCustomers
        '
        Me.bgwDownloadlCustomers.WorkerReportsProgress = True
        Me.bgwDownloadlCustomers.WorkerSupportsCancellation = True
        '
        'bgwDownloadSuppliers
        '
        Me.bgwDownloadSuppliers.WorkerReportsProgress = True
        Me.bgwDownloadSuppliers.WorkerSupportsCancellation = True
        '
        'frmBrivoRixAPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBrivoRixAPI"
        Me.Text = "BrivoRix API"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbDatabase.ResumeLayout(False)
        Me.grbDatabase.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTestDBConnection As System.Windows.Forms.Button
    Friend WithEvents rdbUseSQLAuth As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdbUseWindowsAuth As System.Windows.Forms.RadioButton
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents txtConnectionTimeout As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents btnDownloadCustomersFromNS As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAppUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtDefaultCurrencyID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnDownloadSuppliersFromNS As System.Windows.Forms.Button
    Friend WithEvents btnStartBrivoRix As System.Windows.Forms.Button
    Friend WithEvents bgwDownloadlCustomers As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwDownloadSuppliers As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnStartSyncingData As Button
    Friend WithEvents txtSupplierTypeID As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerTypeID As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnTestGetPO As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dtpScheduleAt As DateTimePicker
    Friend WithEvents Label10 As Label
End Class
