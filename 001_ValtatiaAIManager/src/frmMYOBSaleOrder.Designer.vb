<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMYOBSaleOrder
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
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("HomeRibbon")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("HomeGroup")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOrder")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Download Myob Order")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOrder")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.gvData = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.lblFind = New System.Windows.Forms.Label()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Appearance75.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraToolbarsManager1.Ribbon.GroupSettings.CaptionAppearance = Appearance75
        RibbonTab1.Caption = "Home"
        RibbonGroup1.Caption = ""
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool21.InstanceProps.IsFirstInGroup = True
        ButtonTool21.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool21.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20, ButtonTool21})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1})
        RibbonTab1.MergeOrder = 1
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Appearance91.Image = My.Resources.Resources.Download64
        ButtonTool22.SharedPropsInternal.AppearancesLarge.Appearance = Appearance91
        ButtonTool22.SharedPropsInternal.Caption = "Download Myob Order"
        Appearance92.Image = My.Resources.Resources.Connected64
        ButtonTool23.SharedPropsInternal.AppearancesLarge.Appearance = Appearance92
        ButtonTool23.SharedPropsInternal.Caption = "Refresh"
        Appearance93.Image = My.Resources.Resources.Delete64
        ButtonTool24.SharedPropsInternal.AppearancesLarge.Appearance = Appearance93
        ButtonTool24.SharedPropsInternal.Caption = "Delete Order"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23, ButtonTool24})
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Left
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 162)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Left"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 280)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Right
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(859, 162)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Right"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 280)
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
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(867, 162)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom
        '
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 442)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Name = "_frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom"
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(867, 8)
        Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'gvData
        '
        Me.gvData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.gvData.DisplayLayout.Appearance = Appearance94
        Me.gvData.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.gvData.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.gvData.DisplayLayout.GroupByBox.Appearance = Appearance95
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.gvData.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance96
        Me.gvData.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance97.BackColor2 = System.Drawing.SystemColors.Control
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.gvData.DisplayLayout.GroupByBox.PromptAppearance = Appearance97
        Me.gvData.DisplayLayout.MaxColScrollRegions = 1
        Me.gvData.DisplayLayout.MaxRowScrollRegions = 1
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gvData.DisplayLayout.Override.ActiveCellAppearance = Appearance98
        Appearance99.BackColor = System.Drawing.SystemColors.Highlight
        Appearance99.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.gvData.DisplayLayout.Override.ActiveRowAppearance = Appearance99
        Me.gvData.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.gvData.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.gvData.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.gvData.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.gvData.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Me.gvData.DisplayLayout.Override.CardAreaAppearance = Appearance100
        Appearance101.BorderColor = System.Drawing.Color.Silver
        Appearance101.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.gvData.DisplayLayout.Override.CellAppearance = Appearance101
        Me.gvData.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.gvData.DisplayLayout.Override.CellPadding = 0
        Appearance102.BackColor = System.Drawing.SystemColors.Control
        Appearance102.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance102.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.BorderColor = System.Drawing.SystemColors.Window
        Me.gvData.DisplayLayout.Override.GroupByRowAppearance = Appearance102
        Appearance103.TextHAlignAsString = "Left"
        Me.gvData.DisplayLayout.Override.HeaderAppearance = Appearance103
        Me.gvData.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.gvData.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance104.BackColor = System.Drawing.SystemColors.Window
        Appearance104.BorderColor = System.Drawing.Color.Silver
        Me.gvData.DisplayLayout.Override.RowAppearance = Appearance104
        Me.gvData.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.gvData.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.gvData.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.gvData.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance105.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gvData.DisplayLayout.Override.TemplateAddRowAppearance = Appearance105
        Me.gvData.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gvData.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gvData.Location = New System.Drawing.Point(3, 30)
        Me.gvData.Name = "gvData"
        Me.gvData.Size = New System.Drawing.Size(848, 247)
        Me.gvData.TabIndex = 5
        Me.gvData.Text = "UltraGrid1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtFilter)
        Me.Panel1.Controls.Add(Me.lblFind)
        Me.Panel1.Controls.Add(Me.gvData)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 162)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(851, 280)
        Me.Panel1.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Find: "
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(202, 5)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(643, 20)
        Me.txtFilter.TabIndex = 14
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFind.Location = New System.Drawing.Point(37, 10)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(109, 13)
        Me.lblFind.TabIndex = 13
        Me.lblFind.Text = "<Customer Name>"
        '
        'frmSaleOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 450)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmXeroAPIIntegration_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSaleOrder"
        Me.Text = "Sale Orders"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmXeroAPIIntegration_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents gvData As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents lblFind As System.Windows.Forms.Label
End Class
