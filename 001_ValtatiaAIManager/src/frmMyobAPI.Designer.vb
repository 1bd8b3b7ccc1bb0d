<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyobAPI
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("HomeRibbon")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("HomeGroup")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.grbMyobLocal = New System.Windows.Forms.GroupBox()
        Me.txtMyobLocalApiUrl = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rdbUseMyobLocal = New System.Windows.Forms.RadioButton()
        Me.rdbUseMyobCloud = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkMyobNeedAuthorized = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.btnMyobCompanyFile = New System.Windows.Forms.Button()
        Me.txtMyobCompanyFile = New System.Windows.Forms.TextBox()
        Me.lblMyobCompanyFileLabel = New System.Windows.Forms.Label()
        Me.txtMyobPassword = New System.Windows.Forms.TextBox()
        Me.lblMyobUsernameLabel = New System.Windows.Forms.Label()
        Me.lblMyobPasswordLabel = New System.Windows.Forms.Label()
        Me.txtMyobUsername = New System.Windows.Forms.TextBox()
        Me.grbMyobDeveloper = New System.Windows.Forms.GroupBox()
        Me.btnGrantAccessToMyOB = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMyobDeveloperKey = New System.Windows.Forms.TextBox()
        Me.txtMyobDeveloperSecret = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbMyobLocal.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grbMyobDeveloper.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.GroupBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraToolbarsManager1.Ribbon.GroupSettings.CaptionAppearance = Appearance4
        UltraToolbar4.Caption = "Home"
        RibbonGroup4.Caption = ""
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18})
        UltraToolbar4.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup4})
        UltraToolbar4.MergeOrder = 1
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {UltraToolbar4})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        Appearance9.Image = My.Resources.Resources.Save64
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance9
        ButtonTool10.SharedPropsInternal.Caption = "Save"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10})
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
        'grbMyobLocal
        '
        Me.grbMyobLocal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbMyobLocal.Controls.Add(Me.txtMyobLocalApiUrl)
        Me.grbMyobLocal.Controls.Add(Me.Label3)
        Me.grbMyobLocal.Location = New System.Drawing.Point(19, 172)
        Me.grbMyobLocal.Name = "grbMyobLocal"
        Me.grbMyobLocal.Size = New System.Drawing.Size(759, 41)
        Me.grbMyobLocal.TabIndex = 24
        Me.grbMyobLocal.TabStop = False
        '
        'txtMyobLocalApiUrl
        '
        Me.txtMyobLocalApiUrl.Location = New System.Drawing.Point(109, 15)
        Me.txtMyobLocalApiUrl.Name = "txtMyobLocalApiUrl"
        Me.txtMyobLocalApiUrl.Size = New System.Drawing.Size(391, 20)
        Me.txtMyobLocalApiUrl.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Myob's URL:"
        '
        'rdbUseMyobLocal
        '
        Me.rdbUseMyobLocal.AutoSize = True
        Me.rdbUseMyobLocal.Checked = True
        Me.rdbUseMyobLocal.Location = New System.Drawing.Point(6, 156)
        Me.rdbUseMyobLocal.Name = "rdbUseMyobLocal"
        Me.rdbUseMyobLocal.Size = New System.Drawing.Size(73, 17)
        Me.rdbUseMyobLocal.TabIndex = 21
        Me.rdbUseMyobLocal.TabStop = True
        Me.rdbUseMyobLocal.Text = "Use Local"
        Me.rdbUseMyobLocal.UseVisualStyleBackColor = True
        '
        'rdbUseMyobCloud
        '
        Me.rdbUseMyobCloud.AutoSize = True
        Me.rdbUseMyobCloud.Location = New System.Drawing.Point(6, 10)
        Me.rdbUseMyobCloud.Name = "rdbUseMyobCloud"
        Me.rdbUseMyobCloud.Size = New System.Drawing.Size(74, 17)
        Me.rdbUseMyobCloud.TabIndex = 20
        Me.rdbUseMyobCloud.Text = "Use Cloud"
        Me.rdbUseMyobCloud.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkMyobNeedAuthorized)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblCompanyName)
        Me.GroupBox1.Controls.Add(Me.btnMyobCompanyFile)
        Me.GroupBox1.Controls.Add(Me.txtMyobCompanyFile)
        Me.GroupBox1.Controls.Add(Me.lblMyobCompanyFileLabel)
        Me.GroupBox1.Controls.Add(Me.txtMyobPassword)
        Me.GroupBox1.Controls.Add(Me.lblMyobUsernameLabel)
        Me.GroupBox1.Controls.Add(Me.lblMyobPasswordLabel)
        Me.GroupBox1.Controls.Add(Me.txtMyobUsername)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 222)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(759, 141)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Myob's detail"
        '
        'chkMyobNeedAuthorized
        '
        Me.chkMyobNeedAuthorized.AutoSize = True
        Me.chkMyobNeedAuthorized.Location = New System.Drawing.Point(26, 65)
        Me.chkMyobNeedAuthorized.Name = "chkMyobNeedAuthorized"
        Me.chkMyobNeedAuthorized.Size = New System.Drawing.Size(111, 17)
        Me.chkMyobNeedAuthorized.TabIndex = 18
        Me.chkMyobNeedAuthorized.Text = "Need Authorized?"
        Me.chkMyobNeedAuthorized.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(135, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(214, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "(Checked if your company file requires login)"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(106, 42)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(122, 13)
        Me.lblCompanyName.TabIndex = 17
        Me.lblCompanyName.Text = "Unknown. Please select"
        '
        'btnMyobCompanyFile
        '
        Me.btnMyobCompanyFile.Location = New System.Drawing.Point(506, 20)
        Me.btnMyobCompanyFile.Name = "btnMyobCompanyFile"
        Me.btnMyobCompanyFile.Size = New System.Drawing.Size(50, 20)
        Me.btnMyobCompanyFile.TabIndex = 6
        Me.btnMyobCompanyFile.Text = "..."
        Me.btnMyobCompanyFile.UseVisualStyleBackColor = True
        '
        'txtMyobCompanyFile
        '
        Me.txtMyobCompanyFile.Location = New System.Drawing.Point(109, 19)
        Me.txtMyobCompanyFile.Name = "txtMyobCompanyFile"
        Me.txtMyobCompanyFile.Size = New System.Drawing.Size(391, 20)
        Me.txtMyobCompanyFile.TabIndex = 5
        '
        'lblMyobCompanyFileLabel
        '
        Me.lblMyobCompanyFileLabel.AutoSize = True
        Me.lblMyobCompanyFileLabel.Location = New System.Drawing.Point(23, 24)
        Me.lblMyobCompanyFileLabel.Name = "lblMyobCompanyFileLabel"
        Me.lblMyobCompanyFileLabel.Size = New System.Drawing.Size(73, 13)
        Me.lblMyobCompanyFileLabel.TabIndex = 15
        Me.lblMyobCompanyFileLabel.Text = "Company File:"
        '
        'txtMyobPassword
        '
        Me.txtMyobPassword.Location = New System.Drawing.Point(109, 112)
        Me.txtMyobPassword.Name = "txtMyobPassword"
        Me.txtMyobPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMyobPassword.Size = New System.Drawing.Size(391, 20)
        Me.txtMyobPassword.TabIndex = 8
        Me.txtMyobPassword.UseSystemPasswordChar = True
        '
        'lblMyobUsernameLabel
        '
        Me.lblMyobUsernameLabel.AutoSize = True
        Me.lblMyobUsernameLabel.Location = New System.Drawing.Point(23, 89)
        Me.lblMyobUsernameLabel.Name = "lblMyobUsernameLabel"
        Me.lblMyobUsernameLabel.Size = New System.Drawing.Size(58, 13)
        Me.lblMyobUsernameLabel.TabIndex = 11
        Me.lblMyobUsernameLabel.Text = "Username:"
        '
        'lblMyobPasswordLabel
        '
        Me.lblMyobPasswordLabel.AutoSize = True
        Me.lblMyobPasswordLabel.Location = New System.Drawing.Point(23, 115)
        Me.lblMyobPasswordLabel.Name = "lblMyobPasswordLabel"
        Me.lblMyobPasswordLabel.Size = New System.Drawing.Size(56, 13)
        Me.lblMyobPasswordLabel.TabIndex = 13
        Me.lblMyobPasswordLabel.Text = "Password:"
        '
        'txtMyobUsername
        '
        Me.txtMyobUsername.Location = New System.Drawing.Point(109, 86)
        Me.txtMyobUsername.Name = "txtMyobUsername"
        Me.txtMyobUsername.Size = New System.Drawing.Size(391, 20)
        Me.txtMyobUsername.TabIndex = 7
        '
        'grbMyobDeveloper
        '
        Me.grbMyobDeveloper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbMyobDeveloper.Controls.Add(Me.btnGrantAccessToMyOB)
        Me.grbMyobDeveloper.Controls.Add(Me.Label1)
        Me.grbMyobDeveloper.Controls.Add(Me.Label2)
        Me.grbMyobDeveloper.Controls.Add(Me.txtMyobDeveloperKey)
        Me.grbMyobDeveloper.Controls.Add(Me.txtMyobDeveloperSecret)
        Me.grbMyobDeveloper.Enabled = False
        Me.grbMyobDeveloper.Location = New System.Drawing.Point(19, 33)
        Me.grbMyobDeveloper.Name = "grbMyobDeveloper"
        Me.grbMyobDeveloper.Size = New System.Drawing.Size(759, 117)
        Me.grbMyobDeveloper.TabIndex = 22
        Me.grbMyobDeveloper.TabStop = False
        Me.grbMyobDeveloper.Text = "Developer Information"
        '
        'btnGrantAccessToMyOB
        '
        Me.btnGrantAccessToMyOB.Location = New System.Drawing.Point(109, 80)
        Me.btnGrantAccessToMyOB.Name = "btnGrantAccessToMyOB"
        Me.btnGrantAccessToMyOB.Size = New System.Drawing.Size(143, 23)
        Me.btnGrantAccessToMyOB.TabIndex = 15
        Me.btnGrantAccessToMyOB.Text = "Grant Access To Myob"
        Me.btnGrantAccessToMyOB.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Key:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Secret:"
        '
        'txtMyobDeveloperKey
        '
        Me.txtMyobDeveloperKey.Location = New System.Drawing.Point(109, 28)
        Me.txtMyobDeveloperKey.Name = "txtMyobDeveloperKey"
        Me.txtMyobDeveloperKey.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMyobDeveloperKey.Size = New System.Drawing.Size(391, 20)
        Me.txtMyobDeveloperKey.TabIndex = 1
        '
        'txtMyobDeveloperSecret
        '
        Me.txtMyobDeveloperSecret.Location = New System.Drawing.Point(109, 54)
        Me.txtMyobDeveloperSecret.Name = "txtMyobDeveloperSecret"
        Me.txtMyobDeveloperSecret.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMyobDeveloperSecret.Size = New System.Drawing.Size(391, 20)
        Me.txtMyobDeveloperSecret.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdbUseMyobCloud)
        Me.Panel1.Controls.Add(Me.grbMyobLocal)
        Me.Panel1.Controls.Add(Me.grbMyobDeveloper)
        Me.Panel1.Controls.Add(Me.rdbUseMyobLocal)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(784, 526)
        Me.Panel1.TabIndex = 29
        '
        'frmMyobAPI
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
        Me.Name = "frmMyobAPI"
        Me.Text = "Myob API"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbMyobLocal.ResumeLayout(False)
        Me.grbMyobLocal.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbMyobDeveloper.ResumeLayout(False)
        Me.grbMyobDeveloper.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grbMyobLocal As System.Windows.Forms.GroupBox
    Friend WithEvents txtMyobLocalApiUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdbUseMyobLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rdbUseMyobCloud As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMyobNeedAuthorized As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents btnMyobCompanyFile As System.Windows.Forms.Button
    Friend WithEvents txtMyobCompanyFile As System.Windows.Forms.TextBox
    Friend WithEvents lblMyobCompanyFileLabel As System.Windows.Forms.Label
    Friend WithEvents txtMyobPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblMyobUsernameLabel As System.Windows.Forms.Label
    Friend WithEvents lblMyobPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents txtMyobUsername As System.Windows.Forms.TextBox
    Friend WithEvents grbMyobDeveloper As System.Windows.Forms.GroupBox
    Friend WithEvents btnGrantAccessToMyOB As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMyobDeveloperKey As System.Windows.Forms.TextBox
    Friend WithEvents txtMyobDeveloperSecret As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
