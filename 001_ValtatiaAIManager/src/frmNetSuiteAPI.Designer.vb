<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNetSuiteAPI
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("HomeRibbon")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("HomeGroup")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.grbNSUseTBA = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNSConsumerKey = New System.Windows.Forms.TextBox()
        Me.txtNSTokenSecret = New System.Windows.Forms.TextBox()
        Me.txtNSTokenID = New System.Windows.Forms.TextBox()
        Me.txtNSConsumerSecret = New System.Windows.Forms.TextBox()
        Me.btnTestNetSuite = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.numNSPageSize = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNSApplicationID = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNSAPIURL = New System.Windows.Forms.TextBox()
        Me.txtNSAccountID = New System.Windows.Forms.TextBox()
        Me.grbNSUseUserCredential = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNSEmail = New System.Windows.Forms.TextBox()
        Me.txtNSRoleID = New System.Windows.Forms.TextBox()
        Me.txtNSPassword = New System.Windows.Forms.TextBox()
        Me.rdbUseNSUserCredential = New System.Windows.Forms.RadioButton()
        Me.rdbUseNSTBA = New System.Windows.Forms.RadioButton()
        Me.bgWorker = New System.ComponentModel.BackgroundWorker()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbNSUseTBA.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numNSPageSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbNSUseUserCredential.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.GroupBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraToolbarsManager1.Ribbon.GroupSettings.CaptionAppearance = Appearance11
        RibbonTab2.Caption = "Home"
        RibbonGroup2.Caption = ""
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup2})
        RibbonTab2.MergeOrder = 1
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab2})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013
        Appearance2.Image = My.Resources.Resources.Save64
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        ButtonTool4.SharedPropsInternal.Caption = "Save"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4})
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
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 526)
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
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 526)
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
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 686)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(800, 8)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'grbNSUseTBA
        '
        Me.grbNSUseTBA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbNSUseTBA.Controls.Add(Me.Label1)
        Me.grbNSUseTBA.Controls.Add(Me.Label4)
        Me.grbNSUseTBA.Controls.Add(Me.Label3)
        Me.grbNSUseTBA.Controls.Add(Me.Label2)
        Me.grbNSUseTBA.Controls.Add(Me.txtNSConsumerKey)
        Me.grbNSUseTBA.Controls.Add(Me.txtNSTokenSecret)
        Me.grbNSUseTBA.Controls.Add(Me.txtNSTokenID)
        Me.grbNSUseTBA.Controls.Add(Me.txtNSConsumerSecret)
        Me.grbNSUseTBA.Location = New System.Drawing.Point(19, 33)
        Me.grbNSUseTBA.Name = "grbNSUseTBA"
        Me.grbNSUseTBA.Size = New System.Drawing.Size(759, 140)
        Me.grbNSUseTBA.TabIndex = 2
        Me.grbNSUseTBA.TabStop = False
        Me.grbNSUseTBA.Text = "Token-Based Authentication"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Consumer Key:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Token Secret:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Token ID:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Consumer Secret:"
        '
        'txtNSConsumerKey
        '
        Me.txtNSConsumerKey.Location = New System.Drawing.Point(120, 28)
        Me.txtNSConsumerKey.Name = "txtNSConsumerKey"
        Me.txtNSConsumerKey.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNSConsumerKey.Size = New System.Drawing.Size(527, 20)
        Me.txtNSConsumerKey.TabIndex = 1
        '
        'txtNSTokenSecret
        '
        Me.txtNSTokenSecret.Location = New System.Drawing.Point(120, 106)
        Me.txtNSTokenSecret.Name = "txtNSTokenSecret"
        Me.txtNSTokenSecret.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNSTokenSecret.Size = New System.Drawing.Size(527, 20)
        Me.txtNSTokenSecret.TabIndex = 4
        '
        'txtNSTokenID
        '
        Me.txtNSTokenID.Location = New System.Drawing.Point(120, 80)
        Me.txtNSTokenID.Name = "txtNSTokenID"
        Me.txtNSTokenID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNSTokenID.Size = New System.Drawing.Size(527, 20)
        Me.txtNSTokenID.TabIndex = 3
        '
        'txtNSConsumerSecret
        '
        Me.txtNSConsumerSecret.Location = New System.Drawing.Point(120, 54)
        Me.txtNSConsumerSecret.Name = "txtNSConsumerSecret"
        Me.txtNSConsumerSecret.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNSConsumerSecret.Size = New System.Drawing.Size(527, 20)
        Me.txtNSConsumerSecret.TabIndex = 2
        '
        'btnTestNetSuite
        '
        Me.btnTestNetSuite.Location = New System.Drawing.Point(139, 485)
        Me.btnTestNetSuite.Name = "btnTestNetSuite"
        Me.btnTestNetSuite.Size = New System.Drawing.Size(99, 23)
        Me.btnTestNetSuite.TabIndex = 5
        Me.btnTestNetSuite.Text = "Test NetSuite"
        Me.btnTestNetSuite.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.grbNSUseUserCredential)
        Me.Panel1.Controls.Add(Me.btnTestNetSuite)
        Me.Panel1.Controls.Add(Me.rdbUseNSUserCredential)
        Me.Panel1.Controls.Add(Me.rdbUseNSTBA)
        Me.Panel1.Controls.Add(Me.grbNSUseTBA)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 526)
        Me.Panel1.TabIndex = 29
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.numNSPageSize)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtNSApplicationID)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtNSAPIURL)
        Me.GroupBox1.Controls.Add(Me.txtNSAccountID)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 320)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(759, 159)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General"
        '
        'numNSPageSize
        '
        Me.numNSPageSize.Location = New System.Drawing.Point(120, 107)
        Me.numNSPageSize.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numNSPageSize.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numNSPageSize.Name = "numNSPageSize"
        Me.numNSPageSize.Size = New System.Drawing.Size(527, 20)
        Me.numNSPageSize.TabIndex = 15
        Me.numNSPageSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(117, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(282, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "(Number of records return per call. Default is 1000 records)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "API URL:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Account ID:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Page Size:"
        '
        'txtNSApplicationID
        '
        Me.txtNSApplicationID.Location = New System.Drawing.Point(120, 81)
        Me.txtNSApplicationID.Name = "txtNSApplicationID"
        Me.txtNSApplicationID.Size = New System.Drawing.Size(527, 20)
        Me.txtNSApplicationID.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Application ID:"
        '
        'txtNSAPIURL
        '
        Me.txtNSAPIURL.Location = New System.Drawing.Point(120, 29)
        Me.txtNSAPIURL.Name = "txtNSAPIURL"
        Me.txtNSAPIURL.Size = New System.Drawing.Size(527, 20)
        Me.txtNSAPIURL.TabIndex = 1
        '
        'txtNSAccountID
        '
        Me.txtNSAccountID.Location = New System.Drawing.Point(120, 55)
        Me.txtNSAccountID.Name = "txtNSAccountID"
        Me.txtNSAccountID.Size = New System.Drawing.Size(527, 20)
        Me.txtNSAccountID.TabIndex = 2
        '
        'grbNSUseUserCredential
        '
        Me.grbNSUseUserCredential.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbNSUseUserCredential.Controls.Add(Me.Label5)
        Me.grbNSUseUserCredential.Controls.Add(Me.Label7)
        Me.grbNSUseUserCredential.Controls.Add(Me.Label8)
        Me.grbNSUseUserCredential.Controls.Add(Me.txtNSEmail)
        Me.grbNSUseUserCredential.Controls.Add(Me.txtNSRoleID)
        Me.grbNSUseUserCredential.Controls.Add(Me.txtNSPassword)
        Me.grbNSUseUserCredential.Enabled = False
        Me.grbNSUseUserCredential.Location = New System.Drawing.Point(19, 202)
        Me.grbNSUseUserCredential.Name = "grbNSUseUserCredential"
        Me.grbNSUseUserCredential.Size = New System.Drawing.Size(759, 112)
        Me.grbNSUseUserCredential.TabIndex = 4
        Me.grbNSUseUserCredential.TabStop = False
        Me.grbNSUseUserCredential.Text = "User Credentials"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Email:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Role ID:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Password:"
        '
        'txtNSEmail
        '
        Me.txtNSEmail.Location = New System.Drawing.Point(120, 28)
        Me.txtNSEmail.Name = "txtNSEmail"
        Me.txtNSEmail.Size = New System.Drawing.Size(527, 20)
        Me.txtNSEmail.TabIndex = 1
        '
        'txtNSRoleID
        '
        Me.txtNSRoleID.Location = New System.Drawing.Point(120, 80)
        Me.txtNSRoleID.Name = "txtNSRoleID"
        Me.txtNSRoleID.Size = New System.Drawing.Size(527, 20)
        Me.txtNSRoleID.TabIndex = 3
        '
        'txtNSPassword
        '
        Me.txtNSPassword.Location = New System.Drawing.Point(120, 54)
        Me.txtNSPassword.Name = "txtNSPassword"
        Me.txtNSPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNSPassword.Size = New System.Drawing.Size(527, 20)
        Me.txtNSPassword.TabIndex = 2
        '
        'rdbUseNSUserCredential
        '
        Me.rdbUseNSUserCredential.AutoSize = True
        Me.rdbUseNSUserCredential.Location = New System.Drawing.Point(6, 179)
        Me.rdbUseNSUserCredential.Name = "rdbUseNSUserCredential"
        Me.rdbUseNSUserCredential.Size = New System.Drawing.Size(124, 17)
        Me.rdbUseNSUserCredential.TabIndex = 3
        Me.rdbUseNSUserCredential.Text = "Use User Credentials"
        Me.rdbUseNSUserCredential.UseVisualStyleBackColor = True
        '
        'rdbUseNSTBA
        '
        Me.rdbUseNSTBA.AutoSize = True
        Me.rdbUseNSTBA.Checked = True
        Me.rdbUseNSTBA.Location = New System.Drawing.Point(6, 10)
        Me.rdbUseNSTBA.Name = "rdbUseNSTBA"
        Me.rdbUseNSTBA.Size = New System.Drawing.Size(212, 17)
        Me.rdbUseNSTBA.TabIndex = 1
        Me.rdbUseNSTBA.TabStop = True
        Me.rdbUseNSTBA.Text = "Use Token-Based Authentication (TBA)"
        Me.rdbUseNSTBA.UseVisualStyleBackColor = True
        '
        'bgWorker
        '
        Me.bgWorker.WorkerReportsProgress = True
        Me.bgWorker.WorkerSupportsCancellation = True
        '
        'frmNetSuiteAPIIntegration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(800, 694)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmNetSuiteAPIIntegration"
        Me.Text = "NetSuite API"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbNSUseTBA.ResumeLayout(False)
        Me.grbNSUseTBA.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numNSPageSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbNSUseUserCredential.ResumeLayout(False)
        Me.grbNSUseUserCredential.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grbNSUseTBA As System.Windows.Forms.GroupBox
    Friend WithEvents btnTestNetSuite As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNSConsumerKey As System.Windows.Forms.TextBox
    Friend WithEvents txtNSConsumerSecret As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNSTokenID As System.Windows.Forms.TextBox
    Friend WithEvents rdbUseNSTBA As System.Windows.Forms.RadioButton
    Friend WithEvents grbNSUseUserCredential As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNSEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtNSApplicationID As System.Windows.Forms.TextBox
    Friend WithEvents txtNSAccountID As System.Windows.Forms.TextBox
    Friend WithEvents txtNSRoleID As System.Windows.Forms.TextBox
    Friend WithEvents txtNSPassword As System.Windows.Forms.TextBox
    Friend WithEvents rdbUseNSUserCredential As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNSTokenSecret As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNSAPIURL As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numNSPageSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
End Class
