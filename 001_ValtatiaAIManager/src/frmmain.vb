' Main MDI window that builds its left explorer-bar menu and status strip from the global
' g_AppSettings, then opens child forms as menu items are clicked. On load it sets the title,
' applies the interface flags to the menu groups and shows version, server and database in the
' status strip. The toolbar's Database tool opens the configuration dialog and, on OK, runs the
' same two loaders again so the window reflects the current settings. Each handler catches its own
' exceptions and reports them in a message box.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Public Class frmMain
    Private m_frm As Form

    Private Sub LoadStatusStrip()
        tssVersion.Text = "Version: " & Application.ProductVersion
        tssServerName.Text = "Server Name: " & g_AppSettings.SQLServerName
        tssDBName.Text = "Database: " & g_AppSettings.SQLDBName
    End Sub

    ''' <summary>
    ''' Does nothing when INTFEnable is off, so groups then keep whatever visibility they already
    ''' had. When it is on, every group is hidden first and then only the flagged ones are shown
    ''' again. Because of this, a second call after a settings change also hides groups whose flags
    ''' were turned off.
    ''' </summary>
    Private Sub LoadLeftMenu()
        Dim pblnEnable As Boolean = g_AppSettings.INTFEnable
        If pblnEnable Then
            Dim pblnMYOB As Boolean = g_AppSettings.INTFUseMYOB
            Dim pblnMYOBAdv As Boolean = g_AppSettings.INTFUseMYOBAdv
            Dim pblnStrum As Boolean = g_AppSettings.INTFUseBrivoRixNetSuite
            Dim pblnKounta As Boolean = g_AppSettings.INTFUseKounta
            Dim pblValtatiaLogic As Boolean = g_AppSettings.ValtatiaLogic
            For Each ItemGroup As UltraExplorerBarGroup In uebLeftMenu.Groups
                ' An exception on one group is swallowed, so the loop still moves on to the next
                ' group.
                Try
                    ItemGroup.Visible = False
                Catch ex As Exception

                End Try
            Next
            If pblnMYOB Then
                ' Groups and items are looked up by their key strings, so these literals must
                ' match the keys set on the explorer bar.
                uebLeftMenu.Groups("MYOB").Visible = pblnMYOB
                uebLeftMenu.Groups("MYOB").Selected = pblnMYOB
                ' With Valtatia logic on, only the API and Invoices items stay visible in the MYOB
                ' group.
                uebLeftMenu.Groups("MYOB").Items("Myob Customers").Visible = Not (pblValtatiaLogic)
                uebLeftMenu.Groups("MYOB").Items("Myob Items").Visible = Not (pblValtatiaLogic)
                uebLeftMenu.Groups("MYOB").Items("Myob Sale Orders").Visible = Not (pblValtatiaLogic)
                uebLeftMenu.Groups("MYOB").Items("Myob Stocktakes").Visible = Not (pblValtatiaLogic)
            End If
            ' The groups are shown and selected in a fixed order: MYOB, MYOB Advanced, BrivoRix -
            ' NetSuite, then Kounta.
            If pblnMYOBAdv Then
                uebLeftMenu.Groups("MYOB ADVANCED").Visible = pblnMYOBAdv
                uebLeftMenu.Groups("MYOB ADVANCED").Selected = pblnMYOBAdv
            End If

            If pblnStrum Then
                uebLeftMenu.Groups("BrivoRix - NetSuite").Visible = pblnStrum
                uebLeftMenu.Groups("BrivoRix - NetSuite").Selected = pblnStrum
            End If
            If pblnKounta Then
                uebLeftMenu.Groups("KOUNTA").Visible = pblnKounta
                uebLeftMenu.Groups("KOUNTA").Selected = pblnKounta
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the "Database" tool key is handled, and any other tool click falls through with no
    ''' effect.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim pSelectedKey As String = e.Tool.Key
            Select Case pSelectedKey
                Case "Database"
                    ' Using disposes the dialog after it closes. The menu and status strip are
                    ' rebuilt only on OK, so cancelling leaves them unchanged.
                    Using frm As New frmConfiguration
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            LoadLeftMenu()
                            LoadStatusStrip()
                        End If
                    End Using
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's key to a VB default form instance. Repeated clicks
    ''' therefore reuse the same open child, and Focus brings it to the front. A key with no
    ''' matching case does nothing.
    ''' </summary>
    Private Sub uebLeftMenu_ItemClick(sender As Object, e As ItemEventArgs) Handles uebLeftMenu.ItemClick
        Try
            Dim pSelectedItemKey As String = e.Item.Key
            Select Case pSelectedItemKey
                Case "Myob API"
                    frmMyobAPI.MdiParent = Me
                    frmMyobAPI.Show()
                    frmMyobAPI.Focus()
                Case "Myob Customers"
                    frmCustomerView.MdiParent = Me
                    frmCustomerView.Show()
                    frmCustomerView.Focus()
                Case "Myob Items"
                    frmItemView.MdiParent = Me
                    frmItemView.Show()
                    frmItemView.Focus()
                Case "Myob Sale Orders"
                    frmMYOBSaleOrder.MdiParent = Me
                    frmMYOBSaleOrder.Show()
                    frmMYOBSaleOrder.Focus()
                Case "Myob Stocktakes"
                    frmStocktake.MdiParent = Me
                    frmStocktake.Show()
                    frmStocktake.Focus()
                Case "Myob Invoices"
                    frmMYOBInvoices.MdiParent = Me
                    frmMYOBInvoices.Show()
                    frmMYOBInvoices.Focus()
                Case "MyOBAdv API"
                    frmMyOBAdvAPI.MdiParent = Me
                    frmMyOBAdvAPI.Show()
                    frmMyOBAdvAPI.Focus()
                Case "MyOBAdv Production Orders"
                    frmMyOBAdvProdOrder.MdiParent = Me
                    frmMyOBAdvProdOrder.Show()
                    frmMyOBAdvProdOrder.Focus()
                Case "MyOBAdv Sale Orders"
                    frmMyOBAdvSaleOrder.MdiParent = Me
                    frmMyOBAdvSaleOrder.Show()
                    frmMyOBAdvSaleOrder.Focus()
                ' This case has no statements, so clicking "Xero API" opens nothing.
                Case "Xero API"
                Case "NetSuite API"
                    frmNetSuiteAPI.MdiParent = Me
                    frmNetSuiteAPI.Show()
                    frmNetSuiteAPI.Focus()
                Case "BrivoRix API"
                    frmBrivoRixAPI.MdiParent = Me
                    frmBrivoRixAPI.Show()
                    frmBrivoRixAPI.Focus()
                Case "Options"
                    frmOption.MdiParent = Me
                    frmOption.Show()
                    frmOption.Focus()
                Case "Kounta API"
                    frmMyOBAdvAPI.MdiParent = Me
                    frmMyOBAdvAPI.Show()
                    frmMyOBAdvAPI.Focus()
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The title comes from the assembly's product name. If the menu or status strip setup throws,
    ''' the error is shown and the form still opens.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Text = Application.ProductName
            LoadLeftMenu()
            LoadStatusStrip()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' After a splitter drag, this keeps the first status strip column as wide as the left menu, so
    ''' it stays aligned beneath it.
    ''' </summary>
    Private Sub UltraSplitter1_SplitterDragCompleted(sender As Object, e As Infragistics.Win.Misc.SplitterDragCompletedEventArgs) Handles UltraSplitter1.SplitterDragCompleted
        tssFirstColumn.Width = uebLeftMenu.Width
    End Sub
End Class
