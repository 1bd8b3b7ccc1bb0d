<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyOBAdvAPI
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
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.grbKountaDeveloper = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMyOBAdvBranchName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMyOBAdvTenantName = New System.Windows.Forms.TextBox()
        Me.btnMyOBAdvTestAPI = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMyOBAdvUserPass = New System.Windows.Forms.TextBox()
        Me.txtMyOBAdvAPIUser = New System.Windows.Forms.TextBox()
        Me.txtMyOBAdvWSEnpoint = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnRefreshScanner = New System.Windows.Forms.Button()
        Me.cboScanner = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkEnablePrintingDispatchLabel = New System.Windows.Forms.CheckBox()
        Me.btnExLabelStockLabelPathBrowse = New System.Windows.Forms.Button()
        Me.txtExLabelStockLabelPath = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnExLabelDataPathBrowse = New System.Windows.Forms.Button()
        Me.btnExLabelDispatchLabelPathBrowse = New System.Windows.Forms.Button()
        Me.btnExLabelContentLabelPathBrowse = New System.Windows.Forms.Button()
        Me.btnExLabelAppPathBrowse = New System.Windows.Forms.Button()
        Me.txtExLabelDataPath = New System.Windows.Forms.TextBox()
        Me.txtExLabelDispatchLabelPath = New System.Windows.Forms.TextBox()
        Me.txtExLabelContentLabelPath = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtExLabelAppPath = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbKountaDeveloper.SuspendLayout()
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
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraToolbarsManager1.Ribbon.GroupSettings.CaptionAppearance = Appearance1
        RibbonTab1.Caption = "Home"
        RibbonGroup1.Caption = ""
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1})
        RibbonTab1.MergeOrder = 1
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Appearance19.Image = My.Resources.Resources.Save64
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance19
        ButtonTool2.SharedPropsInternal.Caption = "Save"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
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
        'grbKountaDeveloper
        '
        Me.grbKountaDeveloper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbKountaDeveloper.Controls.Add(Me.Label14)
        Me.grbKountaDeveloper.Controls.Add(Me.Label13)
        Me.grbKountaDeveloper.Controls.Add(Me.txtMyOBAdvBranchName)
        Me.grbKountaDeveloper.Controls.Add(Me.Label2)
        Me.grbKountaDeveloper.Controls.Add(Me.txtMyOBAdvTenantName)
        Me.grbKountaDeveloper.Controls.Add(Me.btnMyOBAdvTestAPI)
        Me.grbKountaDeveloper.Controls.Add(Me.Label5)
        Me.grbKountaDeveloper.Controls.Add(Me.Label4)
        Me.grbKountaDeveloper.Controls.Add(Me.lblPleaseWait)
        Me.grbKountaDeveloper.Controls.Add(Me.Label6)
        Me.grbKountaDeveloper.Controls.Add(Me.Label1)
        Me.grbKountaDeveloper.Controls.Add(Me.Label3)
        Me.grbKountaDeveloper.Controls.Add(Me.txtMyOBAdvUserPass)
        Me.grbKountaDeveloper.Controls.Add(Me.txtMyOBAdvAPIUser)
        Me.grbKountaDeveloper.Controls.Add(Me.txtMyOBAdvWSEnpoint)
        Me.grbKountaDeveloper.Location = New System.Drawing.Point(6, 10)
        Me.grbKountaDeveloper.Name = "grbKountaDeveloper"
        Me.grbKountaDeveloper.Size = New System.Drawing.Size(772, 222)
        Me.grbKountaDeveloper.TabIndex = 1
        Me.grbKountaDeveloper.TabStop = False
        Me.grbKountaDeveloper.Text = "Developer Information"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(415, 154)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(219, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "(i.e. WA, NT etc. Leave blank to use default)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 154)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Branch ID:"
        '
        'txtMyOBAdvBranchName
        '
        Me.txtMyOBAdvBranchName.Location = New System.Drawing.Point(146, 151)
        Me.txtMyOBAdvBranchName.Name = "txtMyOBAdvBranchName"
        Me.txtMyOBAdvBranchName.Size = New System.Drawing.Size(263, 20)
        Me.txtMyOBAdvBranchName.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Tenant Name:"
        '
        'txtMyOBAdvTenantName
        '
        Me.txtMyOBAdvTenantName.Location = New System.Drawing.Point(146, 125)
        Me.txtMyOBAdvTenantName.Name = "txtMyOBAdvTenantName"
        Me.txtMyOBAdvTenantName.Size = New System.Drawing.Size(263, 20)
        Me.txtMyOBAdvTenantName.TabIndex = 4
        '
        'btnMyOBAdvTestAPI
        '
        Me.btnMyOBAdvTestAPI.Location = New System.Drawing.Point(146, 177)
        Me.btnMyOBAdvTestAPI.Name = "btnMyOBAdvTestAPI"
        Me.btnMyOBAdvTestAPI.Size = New System.Drawing.Size(75, 23)
        Me.btnMyOBAdvTestAPI.TabIndex = 6
        Me.btnMyOBAdvTestAPI.Text = "Test API"
        Me.btnMyOBAdvTestAPI.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "API User pass:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "API Username:"
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.AutoSize = True
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.Red
        Me.lblPleaseWait.Location = New System.Drawing.Point(261, 182)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(70, 13)
        Me.lblPleaseWait.TabIndex = 11
        Me.lblPleaseWait.Text = "Please wait..."
        Me.lblPleaseWait.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(415, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "(i.e. Training, Original etc)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(695, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "(WSDL)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "WS EndPoint URL:"
        '
        'txtMyOBAdvUserPass
        '
        Me.txtMyOBAdvUserPass.Location = New System.Drawing.Point(146, 99)
        Me.txtMyOBAdvUserPass.Name = "txtMyOBAdvUserPass"
        Me.txtMyOBAdvUserPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMyOBAdvUserPass.Size = New System.Drawing.Size(263, 20)
        Me.txtMyOBAdvUserPass.TabIndex = 3
        '
        'txtMyOBAdvAPIUser
        '
        Me.txtMyOBAdvAPIUser.Location = New System.Drawing.Point(146, 73)
        Me.txtMyOBAdvAPIUser.Name = "txtMyOBAdvAPIUser"
        Me.txtMyOBAdvAPIUser.Size = New System.Drawing.Size(263, 20)
        Me.txtMyOBAdvAPIUser.TabIndex = 2
        '
        'txtMyOBAdvWSEnpoint
        '
        Me.txtMyOBAdvWSEnpoint.Location = New System.Drawing.Point(146, 28)
        Me.txtMyOBAdvWSEnpoint.Multiline = True
        Me.txtMyOBAdvWSEnpoint.Name = "txtMyOBAdvWSEnpoint"
        Me.txtMyOBAdvWSEnpoint.Size = New System.Drawing.Size(543, 39)
        Me.txtMyOBAdvWSEnpoint.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.grbKountaDeveloper)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 526)
        Me.Panel1.TabIndex = 29
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnRefreshScanner)
        Me.GroupBox2.Controls.Add(Me.cboScanner)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 437)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(771, 66)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Scanner Setup"
        '
        'btnRefreshScanner
        '
        Me.btnRefreshScanner.Location = New System.Drawing.Point(414, 18)
        Me.btnRefreshScanner.Name = "btnRefreshScanner"
        Me.btnRefreshScanner.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshScanner.TabIndex = 48
        Me.btnRefreshScanner.Text = "Refresh"
        Me.btnRefreshScanner.UseVisualStyleBackColor = True
        '
        'cboScanner
        '
        Me.cboScanner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScanner.FormattingEnabled = True
        Me.cboScanner.Location = New System.Drawing.Point(145, 20)
        Me.cboScanner.Name = "cboScanner"
        Me.cboScanner.Size = New System.Drawing.Size(263, 21)
        Me.cboScanner.TabIndex = 47
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Scanner OPOS:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkEnablePrintingDispatchLabel)
        Me.GroupBox1.Controls.Add(Me.btnExLabelStockLabelPathBrowse)
        Me.GroupBox1.Controls.Add(Me.txtExLabelStockLabelPath)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.btnExLabelDataPathBrowse)
        Me.GroupBox1.Controls.Add(Me.btnExLabelDispatchLabelPathBrowse)
        Me.GroupBox1.Controls.Add(Me.btnExLabelContentLabelPathBrowse)
        Me.GroupBox1.Controls.Add(Me.btnExLabelAppPathBrowse)
        Me.GroupBox1.Controls.Add(Me.txtExLabelDataPath)
        Me.GroupBox1.Controls.Add(Me.txtExLabelDispatchLabelPath)
        Me.GroupBox1.Controls.Add(Me.txtExLabelContentLabelPath)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtExLabelAppPath)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 238)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(772, 193)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Label Setup"
        '
        'chkEnablePrintingDispatchLabel
        '
        Me.chkEnablePrintingDispatchLabel.AutoSize = True
        Me.chkEnablePrintingDispatchLabel.Location = New System.Drawing.Point(145, 107)
        Me.chkEnablePrintingDispatchLabel.Name = "chkEnablePrintingDispatchLabel"
        Me.chkEnablePrintingDispatchLabel.Size = New System.Drawing.Size(171, 17)
        Me.chkEnablePrintingDispatchLabel.TabIndex = 7
        Me.chkEnablePrintingDispatchLabel.Text = "Enable Printing Dispatch Label"
        Me.chkEnablePrintingDispatchLabel.UseVisualStyleBackColor = True
        '
        'btnExLabelStockLabelPathBrowse
        '
        Me.btnExLabelStockLabelPathBrowse.Location = New System.Drawing.Point(682, 154)
        Me.btnExLabelStockLabelPathBrowse.Name = "btnExLabelStockLabelPathBrowse"
        Me.btnExLabelStockLabelPathBrowse.Size = New System.Drawing.Size(46, 23)
        Me.btnExLabelStockLabelPathBrowse.TabIndex = 11
        Me.btnExLabelStockLabelPathBrowse.Text = "..."
        Me.btnExLabelStockLabelPathBrowse.UseVisualStyleBackColor = True
        '
        'txtExLabelStockLabelPath
        '
        Me.txtExLabelStockLabelPath.Location = New System.Drawing.Point(145, 156)
        Me.txtExLabelStockLabelPath.Name = "txtExLabelStockLabelPath"
        Me.txtExLabelStockLabelPath.Size = New System.Drawing.Size(531, 20)
        Me.txtExLabelStockLabelPath.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "Label Stock Path:"
        '
        'btnExLabelDataPathBrowse
        '
        Me.btnExLabelDataPathBrowse.Location = New System.Drawing.Point(682, 51)
        Me.btnExLabelDataPathBrowse.Name = "btnExLabelDataPathBrowse"
        Me.btnExLabelDataPathBrowse.Size = New System.Drawing.Size(46, 23)
        Me.btnExLabelDataPathBrowse.TabIndex = 4
        Me.btnExLabelDataPathBrowse.Text = "..."
        Me.btnExLabelDataPathBrowse.UseVisualStyleBackColor = True
        '
        'btnExLabelDispatchLabelPathBrowse
        '
        Me.btnExLabelDispatchLabelPathBrowse.Location = New System.Drawing.Point(682, 128)
        Me.btnExLabelDispatchLabelPathBrowse.Name = "btnExLabelDispatchLabelPathBrowse"
        Me.btnExLabelDispatchLabelPathBrowse.Size = New System.Drawing.Size(46, 23)
        Me.btnExLabelDispatchLabelPathBrowse.TabIndex = 9
        Me.btnExLabelDispatchLabelPathBrowse.Text = "..."
        Me.btnExLabelDispatchLabelPathBrowse.UseVisualStyleBackColor = True
        '
        'btnExLabelContentLabelPathBrowse
        '
        Me.btnExLabelContentLabelPathBrowse.Location = New System.Drawing.Point(682, 77)
        Me.btnExLabelContentLabelPathBrowse.Name = "btnExLabelContentLabelPathBrowse"
        Me.btnExLabelContentLabelPathBrowse.Size = New System.Drawing.Size(46, 23)
        Me.btnExLabelContentLabelPathBrowse.TabIndex = 6
        Me.btnExLabelContentLabelPathBrowse.Text = "..."
        Me.btnExLabelContentLabelPathBrowse.UseVisualStyleBackColor = True
        '
        'btnExLabelAppPathBrowse
        '
        Me.btnExLabelAppPathBrowse.Location = New System.Drawing.Point(682, 25)
        Me.btnExLabelAppPathBrowse.Name = "btnExLabelAppPathBrowse"
        Me.btnExLabelAppPathBrowse.Size = New System.Drawing.Size(46, 23)
        Me.btnExLabelAppPathBrowse.TabIndex = 2
        Me.btnExLabelAppPathBrowse.Text = "..."
        Me.btnExLabelAppPathBrowse.UseVisualStyleBackColor = True
        '
        'txtExLabelDataPath
        '
        Me.txtExLabelDataPath.Location = New System.Drawing.Point(145, 53)
        Me.txtExLabelDataPath.Name = "txtExLabelDataPath"
        Me.txtExLabelDataPath.Size = New System.Drawing.Size(531, 20)
        Me.txtExLabelDataPath.TabIndex = 3
        '
        'txtExLabelDispatchLabelPath
        '
        Me.txtExLabelDispatchLabelPath.Location = New System.Drawing.Point(145, 130)
        Me.txtExLabelDispatchLabelPath.Name = "txtExLabelDispatchLabelPath"
        Me.txtExLabelDispatchLabelPath.Size = New System.Drawing.Size(531, 20)
        Me.txtExLabelDispatchLabelPath.TabIndex = 8
        '
        'txtExLabelContentLabelPath
        '
        Me.txtExLabelContentLabelPath.Location = New System.Drawing.Point(145, 79)
        Me.txtExLabelContentLabelPath.Name = "txtExLabelContentLabelPath"
        Me.txtExLabelContentLabelPath.Size = New System.Drawing.Size(531, 20)
        Me.txtExLabelContentLabelPath.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "ExLabel Data Path:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 13)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Label Dispatch Path:"
        '
        'txtExLabelAppPath
        '
        Me.txtExLabelAppPath.Location = New System.Drawing.Point(145, 27)
        Me.txtExLabelAppPath.Name = "txtExLabelAppPath"
        Me.txtExLabelAppPath.Size = New System.Drawing.Size(531, 20)
        Me.txtExLabelAppPath.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Label Content Path:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "ExLabel App Path:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmMyOBAdvAPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 694)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMyOBAdvAPI"
        Me.Text = "MyOB Advanced API"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbKountaDeveloper.ResumeLayout(False)
        Me.grbKountaDeveloper.PerformLayout()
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
    Friend WithEvents grbKountaDeveloper As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMyOBAdvUserPass As System.Windows.Forms.TextBox
    Friend WithEvents txtMyOBAdvAPIUser As System.Windows.Forms.TextBox
    Friend WithEvents txtMyOBAdvWSEnpoint As System.Windows.Forms.TextBox
    Friend WithEvents btnMyOBAdvTestAPI As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMyOBAdvTenantName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExLabelDataPathBrowse As System.Windows.Forms.Button
    Friend WithEvents btnExLabelContentLabelPathBrowse As System.Windows.Forms.Button
    Friend WithEvents btnExLabelAppPathBrowse As System.Windows.Forms.Button
    Friend WithEvents txtExLabelDataPath As System.Windows.Forms.TextBox
    Friend WithEvents txtExLabelContentLabelPath As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtExLabelAppPath As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnExLabelDispatchLabelPathBrowse As System.Windows.Forms.Button
    Friend WithEvents txtExLabelDispatchLabelPath As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboScanner As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshScanner As System.Windows.Forms.Button
    Friend WithEvents btnExLabelStockLabelPathBrowse As System.Windows.Forms.Button
    Friend WithEvents txtExLabelStockLabelPath As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkEnablePrintingDispatchLabel As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMyOBAdvBranchName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
