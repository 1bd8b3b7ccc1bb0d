Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The ERP's sales invoices, newest first, with Refresh.
''' </summary>
Public Class frmMYOBInvoices

    ''' <summary>
    ''' Row count of the last successful load, kept so that Activated can write it back to frmMain's
    ''' status bar; a failed reload leaves the previous count in place.
    ''' </summary>
    Private m_intTotalRecords As Integer = 0

    Private Sub ShowTotalRecords()
        ' The window must be an MDI child of frmMain, whose status bar shows the record count.
        Dim frmMainTemp = DirectCast(Me.MdiParent, frmMain)
        frmMainTemp.tssTotalRecords.Text = "Total records: " + m_intTotalRecords.ToString
    End Sub

    Private Sub LoadData()
        Try
            ' Sorted on InvoiceDate descending, so the newest invoice is the first row.
            Dim t As DataTable = clsDbSMSalesInvoice.GetDataTableSort("InvoiceDate DESC")
            Me.gvData.DataSource = t
            Me.gvData.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            Me.gvData.DisplayLayout.Bands(0).Columns("Version").Hidden = True

            ' Reached only if binding and hiding Version both succeeded; any exception above skips
            ' the count update.
            m_intTotalRecords = t.Rows.Count
            ShowTotalRecords()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmMYOBInvoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub frmMYOBInvoices_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' The status bar belongs to frmMain, so each activation rewrites it with this window's
        ' count.
        ShowTotalRecords()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Refresh"
                LoadData()
        End Select
    End Sub

    Private Sub gvData_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gvData.InitializeLayout
        Try
            ' Runs each time a new DataSource is bound, so Refresh reapplies the fit and the
            ' captions; a missing column is reported by the message box.
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).Columns("InvoiceDate").Header.Caption = "Invoice Date"
            e.Layout.Bands(0).Columns("CustomerReference").Header.Caption = "Customer Reference"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

End Class
