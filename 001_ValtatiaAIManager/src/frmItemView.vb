' Keeps a local database table of inventory items in step with MYOB, shows it in a grid, and can
' export, refresh or filter that grid. A toolbar click starts a download on a background worker
' while a modal waiting form tracks progress. DownloadItems pulls every active item through
' GetItemListMyOB, then deletes and re-inserts the table rows inside one serializable transaction.
' When the worker completes, the waiting form is closed and LoadData rebinds the grid. Clicking a
' text column header chooses which column the filter box searches when Enter is pressed.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports MYOB.AccountRight.SDK.Contracts.Version2.Inventory
Imports MYOB.AccountRight.SDK.Contracts.Version2


Public Class frmItemView

    ''' <summary>
    ''' Created fresh for each download and closed by the completed handler; the progress handlers
    ''' skip it while it is Nothing.
    ''' </summary>
    Private m_frmWatingStatus As frmWaitingStatus

    Dim m_dtData As DataTable
    ''' <summary>
    ''' Column the filter box searches; it starts on ItemNumber and changes only when a string-typed
    ''' column header is clicked.
    ''' </summary>
    Private m_strFilterColumnName As String = "ItemNumber"
    ''' <summary>
    ''' Set by LoadData and pushed to the main form's status label. Activated pushes it again so the
    ''' label shows this form's count.
    ''' </summary>
    Private m_intTotalRecords As Integer = 0


    ''' <summary>
    ''' Returns all active items, or only the one whose Number matches when a value is given. For
    ''' example, a count of 2350 with 1000 per page gives Ceiling(2.35) = 3 pages, fetched with
    ''' skips of 0, 1000 and 2000. A count of 0 gives no pages and an empty list.
    ''' </summary>
    Private Function GetItemListMyOB(Optional ByVal strItemNumber As String = "") As List(Of Item)
        Dim intMaxRecords As Integer = 1000
        Dim intTotalPages As Integer = 0
        Dim intCurrentPage As Integer = 1
        Dim intTotalRecords As Integer = 0

        Dim objRes As New List(Of Item)
        Dim objMyobItems As PagedCollection(Of Item)

        ' Quotes are doubled so the number is a valid OData string literal, then the result is
        ' URL-encoded for the query string. The length test below uses the raw value.
        Dim strItemNumber1 As String = strItemNumber.Replace("'", "''")
        strItemNumber1 = System.Web.HttpUtility.UrlEncode(strItemNumber1)

        Dim strFilter As String = "$filter=IsActive eq true"
        If strItemNumber.Length > 0 Then strFilter = "$filter=IsActive eq true and Number eq '" & strItemNumber1 & "'"
        strFilter = strFilter.Trim()

        Dim param = String.Format("$top={0}&$skip={1}&{2}", intMaxRecords, 0, strFilter)
        ' This first request is used only for its Count; the loop requests the skip-0 page again
        ' and keeps those items.
        objMyobItems = g_maMyob.GetInventoryItems(param)

        intTotalRecords = CInt(objMyobItems.Count.Value)
        intTotalPages = CInt(Math.Ceiling(intTotalRecords / intMaxRecords))

        For intCurrentPage = 1 To intTotalPages
            Dim skip = intMaxRecords * (intCurrentPage - 1)
            param = String.Format("$top={0}&$skip={1}&{2}", intMaxRecords, skip, strFilter)
            objMyobItems = g_maMyob.GetInventoryItems(param)
            objRes.AddRange(objMyobItems.Items)
        Next

        Return objRes
    End Function

    Private Sub ShowTotalRecords()
        ' The CType throws unless this form's MDI parent is a frmMain.
        Dim objMainForm As frmMain = CType(Me.MdiParent, frmMain)
        objMainForm.tssTotalRecords.Text = "Total records: " + m_intTotalRecords.ToString()
    End Sub

    Private Sub LoadData()
        Try
            ' Replaces the cached table that the Excel export checks. Hiding the column requires
            ' the table to have an "ID" column.
            m_dtData = clsDbItems.GetItemList()
            gvData.DataSource = m_dtData
            gvData.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            gvData.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            m_intTotalRecords = CInt(m_dtData.Rows.Count.ToString())
            ShowTotalRecords()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Called from the worker's DoWork, so it runs off the UI thread. Every error is caught here,
    ''' so the worker always completes normally and the grid is reloaded afterwards.
    ''' </summary>
    Private Sub DownloadItems()
        Try
            clsMyobHelper.ConnectToMyob(False)
            clsMyobHelper.OpenCompanyFile()
            Dim objTran As System.Data.SqlClient.SqlTransaction

            Dim intTotalItems As Integer

            Dim lstItems As List(Of Item) = GetItemListMyOB()


            Using oCon As New SqlConnection(g_strConnectionString)
                oCon.Open()

                ' The delete and all inserts share this transaction, so only a successful Commit
                ' replaces the stored rows. If an insert throws, control leaves the Using block
                ' without a commit.
                objTran = oCon.BeginTransaction(IsolationLevel.Serializable)

                ''--- clear table ---
                clsDbItems.DeleteAll(oCon, objTran)

                intTotalItems = lstItems.Count()
                For idx As Integer = 0 To intTotalItems - 1
                    Dim objItem As Item = lstItems(idx)
                    Dim MyobUniqueId As Guid = objItem.UID
                    Dim ItemNumber As String = objItem.Number
                    Dim ItemName As String = objItem.Name
                    Dim ItemDesc As String = objItem.Description

                    Dim isInventoried As Boolean = objItem.IsInventoried

                    Dim sellingPrice As Decimal = 0

                    ' Items with no selling details are stored with a price of 0.
                    If objItem.SellingDetails IsNot Nothing Then
                        sellingPrice = CDec(objItem.SellingDetails.BaseSellingPrice)
                    End If

                    Dim qty As Decimal = CDec(objItem.QuantityOnHand)

                    clsDbItems.Insert(oCon, objTran, MyobUniqueId, ItemNumber, ItemName, ItemDesc, qty, sellingPrice, isInventoried)

                    ' Percent is the index times 100/total. For 200 items, index 50 reports 25,
                    ' and the last index reports 99.5, which rounds to 100. The completed handler
                    ' sets 100 in every case.
                    bgwDownload.ReportProgress(Convert.ToInt32(idx * (100 / intTotalItems)))
                Next

                Try
                    objTran.Commit()
                Catch ex As Exception
                    Try
                        objTran.Rollback()
                    Catch ex2 As Exception
                    End Try
                    ' Rethrows the commit failure after the rollback attempt, so the outer handler
                    ' shows its message.
                    Throw
                End Try

                oCon.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmItemView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmItemView_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ShowTotalRecords()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case (e.Tool.Key)

                Case "Download Myob Item"
                    ' ShowDialog is called after the worker starts and blocks this handler until
                    ' RunWorkerCompleted closes the waiting form.
                    If MessageBox.Show("Are you sure you want to re-download items?", "Download Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        m_frmWatingStatus = New frmWaitingStatus("Downloading Item. Please wait...", bgwDownload)
                        bgwDownload.RunWorkerAsync()
                        m_frmWatingStatus.ShowDialog()
                    End If

                Case "ExportExcel"

                    ' Export runs only when the cached table has rows; otherwise the user gets an
                    ' error message.
                    If (m_dtData IsNot Nothing AndAlso m_dtData.Rows.Count > 0) Then
                        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                            Dim strFilePath As String = SaveFileDialog1.FileName
                            UltraGridExcelExporter1.Export(Me.gvData, strFilePath)
                            MessageBox.Show("Exported Successfully!", "Information")
                        End If
                    Else
                        MessageBox.Show("There is no record in the gridview!", "Error")
                    End If

                Case "Refresh"
                    LoadData()

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds. Each captioned column key must exist in the table returned by
    ''' GetItemList, or the handler shows an error.
    ''' </summary>
    Private Sub gvgvData_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gvData.InitializeLayout
        Try
            With e.Layout
                With .Bands(0)
                    e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                    .Columns("ItemNumber").Header.Caption = "Item Number"
                    .Columns("ItemName").Header.Caption = "Item Name"
                    .Columns("QtyOnHand").Header.Caption = "Qty On Hand"
                    .Columns("SellPrice").Header.Caption = "Sell Price"
                End With
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub bgwDownload_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwDownload.DoWork
        DownloadItems()
    End Sub

    Private Sub bgwDownload_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDownload.ProgressChanged
        ' Runs on the UI thread, so it can set the waiting form's progress bar directly.
        If m_frmWatingStatus IsNot Nothing Then m_frmWatingStatus.UltraProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub bgwDownload_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDownload.RunWorkerCompleted
        ' DoEvents lets the "Completed!" text and the full bar paint before the one-second sleep
        ' keeps them on screen.
        If m_frmWatingStatus IsNot Nothing Then
            m_frmWatingStatus.UltraProgressBar1.Value = 100
            m_frmWatingStatus.lblStatus.Text = "Completed!"
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            m_frmWatingStatus.Dispose()
            m_frmWatingStatus.Close()
        End If

        ' Rebinds the grid after every download, successful or not.
        LoadData()
    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged

    End Sub

    Private Sub txtFilter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFilter.KeyPress
        ' Only Enter applies the filter; ordinary typing changes nothing.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Try
                Dim strFilterValue As String = txtFilter.Text.Trim
                Dim objBand As UltraGridBand = gvData.DisplayLayout.Bands(0)

                ' Every column's conditions are cleared, so a filter set earlier on another
                ' column does not stay applied.
                objBand.ColumnFilters.ClearAllFilters()
                objBand.ColumnFilters(m_strFilterColumnName).FilterConditions.Add(FilterComparisionOperator.Contains, strFilterValue)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Click a header to choose the filter column. LastElementEntered can be a child of the header,
    ''' such as its caption, so its HeaderUIElement ancestor is also tried. Clicks on cells or on
    ''' non-string columns leave the current choice unchanged.
    ''' </summary>
    Private Sub gvData_MouseClick(sender As Object, e As MouseEventArgs) Handles gvData.MouseClick
        Dim element As UIElement = gvData.DisplayLayout.UIElement.LastElementEntered
        Dim headerElement As HeaderUIElement = TryCast(element, HeaderUIElement)
        If headerElement Is Nothing Then headerElement = TryCast(element.GetAncestor(GetType(HeaderUIElement)), HeaderUIElement)
        If headerElement Is Nothing Then Exit Sub
        Dim column As UltraGridColumn = headerElement.Header.Column
        If column Is Nothing Then Exit Sub
        If column.DataType Is GetType(String) Then
            m_strFilterColumnName = column.Key
            Me.lblFind.Text = "<" + column.Header.Caption + ">"
        End If
    End Sub

End Class
