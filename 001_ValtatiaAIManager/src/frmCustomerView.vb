' Shows the customers stored in the local database in an Infragistics grid, and lets the user
' re-download them from MYOB, export the grid to Excel and filter it on a chosen text column. A
' download starts from a toolbar click, which opens a waiting dialog and starts
' bgwDownloadCustomer. DoWork calls DownloadCustomer, which pages through the MYOB customers and
' replaces the local table in one transaction while reporting progress. RunWorkerCompleted closes
' the dialog and calls LoadData to rebind the grid. m_strFilterColumnName is set by header clicks
' and read by the Enter-key filter, and m_intTotalRecords feeds the parent form's status bar.
Imports System.Web
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Public Class frmCustomerView
    Private m_frmWatingStatus As frmWaitingStatus
    Private m_dtData As DataTable
    ''' <summary>
    ''' Column that the Enter-key filter applies to; gvData_MouseClick changes it to whichever text
    ''' column header was last clicked.
    ''' </summary>
    Private m_strFilterColumnName As String = "CustomerNumber"
    ''' <summary>
    ''' Row count from the last LoadData; the status bar is rewritten from it on load and on every
    ''' activation.
    ''' </summary>
    Private m_intTotalRecords As Integer = 0

    ''' <summary>
    ''' Returns active customers, optionally only those whose company or last name equals the given
    ''' name, fetched in pages of 1000; for 2500 matches it requests skips 0, 1000 and 2000.
    ''' </summary>
    Private Function GetCustomerList(Optional strCustomerName As String = "") As List(Of MYOB.AccountRight.SDK.Contracts.Version2.Contact.Customer)
        Dim intPageCount As Integer = 1000
        Dim intPageNo As Integer = 1
        Dim intTotalPages As Integer = 0
        Dim intTotalItems As Integer = 0
        Dim customerList = New List(Of MYOB.AccountRight.SDK.Contracts.Version2.Contact.Customer)()
        Dim customers As MYOB.AccountRight.SDK.Contracts.Version2.PagedCollection(Of MYOB.AccountRight.SDK.Contracts.Version2.Contact.Customer)
        Dim param As String
        Dim strFilterName As String
        ' Quotes are doubled to fit inside the quoted OData literal, then the result is
        ' URL-encoded because it travels in the query string, so O'Neil becomes O''Neil and then
        ' O%27%27Neil.
        strFilterName = strCustomerName.Replace("'", "''")
        strFilterName = System.Web.HttpUtility.UrlEncode(strFilterName)
        Dim customerFilter As String = "$filter=IsActive eq true"
        ' An empty name leaves only the IsActive condition, so every active customer is returned.
        If strCustomerName.Length > 0 Then
            customerFilter &= " and (CompanyName eq '" & strFilterName & "' or LastName eq '" & strFilterName & "')"
        End If
        customerFilter = customerFilter.Trim()
        ' This first request is used only to read the total Count; its items are discarded, and
        ' page 1 is fetched again inside the loop.
        param = String.Format("$top={0}&$skip={1}&{2}", intPageCount, 0, customerFilter)
        customers = g_maMyob.GetContactCustomers(param)
        intTotalItems = customers.Count.Value
        ' The division is floating-point, so Ceiling counts a partial page; zero matches gives
        ' zero pages and an empty list.
        intTotalPages = Math.Ceiling(intTotalItems / intPageCount)

        For intPageNo = 1 To intTotalPages
            Dim skip = intPageCount * (intPageNo - 1)
            param = String.Format("$top={0}&$skip={1}&{2}", intPageCount, skip, customerFilter)
            customers = g_maMyob.GetContactCustomers(param)
            customerList.AddRange(customers.Items)
        Next

        Return customerList
    End Function
    ''' <summary>
    ''' Casts MdiParent to frmMain, so the form must be opened as an MDI child of frmMain.
    ''' </summary>
    Private Sub ShowTotalRecords()
        Dim mainForm As frmMain
        mainForm = Me.MdiParent
        mainForm.tssTotalRecords.Text = "Total records: " + m_intTotalRecords.ToString()
    End Sub
    ''' <summary>
    ''' Rebinds the grid from the database table and hides the ID and name columns; on error a
    ''' message is shown and the previous grid contents stay.
    ''' </summary>
    Private Sub LoadData()
        Try
            m_dtData = clsDbCustomers.GetCustomerList
            gvData.DataSource = m_dtData
            gvData.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect

            gvData.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("FirstName").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("LastName").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = True

            ' The count is turned into a string and converted back to Integer on assignment.
            m_intTotalRecords = m_dtData.Rows.Count.ToString()
            ShowTotalRecords()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. The delete and all inserts share one serializable transaction,
    ''' and commit is reached only after every insert has succeeded, so other readers never see a
    ''' half-replaced table.
    ''' </summary>
    Private Sub DownloadCustomer()
        Try
            clsMyobHelper.ConnectToMyob(False)
            clsMyobHelper.OpenCompanyFile()
            Dim customerList = GetCustomerList()
            Dim trans As SqlClient.SqlTransaction
            Using sqlConnection As New SqlClient.SqlConnection(g_strConnectionString)
                sqlConnection.Open()
                trans = sqlConnection.BeginTransaction(IsolationLevel.Serializable)

                clsDbCustomers.DeleteAll(sqlConnection, trans)
                For i = 0 To customerList.Count - 1
                    Dim customer As MYOB.AccountRight.SDK.Contracts.Version2.Contact.Customer = customerList(i)
                    Dim CustomerNumber = customer.UID
                    Dim CardIdentifier = customer.DisplayID
                    Dim CompanyName = customer.CompanyName
                    Dim FirstName = customer.FirstName
                    Dim LastName = customer.LastName
                    Dim IsIndividual = customer.IsIndividual
                    Dim Street = ""
                    Dim City = ""
                    Dim State = ""
                    Dim PostCode = ""
                    Dim Country = ""
                    ' Only the first address is stored; a customer without one is saved with empty
                    ' street, city, state and post code.
                    If Not customer.Addresses Is Nothing Then
                        Dim location As MYOB.AccountRight.SDK.Contracts.Version2.Contact.Address
                        location = customer.Addresses.ElementAtOrDefault(0)
                        If Not location Is Nothing Then
                            Street = If(location.Street, "")
                            City = If(location.City, "")
                            State = If(location.State, "")
                            PostCode = If(location.PostCode, "")
                            Country = location.Country
                        End If
                    End If

                    clsDbCustomers.Insert(sqlConnection, trans, CustomerNumber, CardIdentifier, CompanyName, FirstName, LastName, IsIndividual,
                        Street, City, State, PostCode, Country)

                    ' Progress is based on the row index: with 200 customers, row 50 reports 25,
                    ' and the last row gives 99.5, which CInt rounds to 100.
                    bgwDownloadCustomer.ReportProgress(CInt(i * (100.0 / customerList.Count)))
                Next

                ' A failure during rollback is swallowed so that the commit exception is the one
                ' rethrown to the outer handler and shown.
                Try
                    trans.Commit()
                Catch ex As Exception
                    Try
                        trans.Rollback()
                    Catch ex2 As Exception
                    End Try
                    Throw
                End Try

                sqlConnection.Close()
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmCustomerView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' The status bar belongs to the MDI parent, so it is rewritten with this form's count each
    ''' time the form becomes active.
    ''' </summary>
    Private Sub frmCustomerView_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ShowTotalRecords()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Download Myob Customer"
                    If MessageBox.Show("Are you sure you want to re-download customers?", "Download Customers", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' The worker is started before the modal dialog opens, and ShowDialog
                        ' blocks until RunWorkerCompleted closes it; m_frmWatingStatus is
                        ' therefore already set when progress events arrive.
                        m_frmWatingStatus = New frmWaitingStatus("Downloading Customer. Please wait...", bgwDownloadCustomer)
                        bgwDownloadCustomer.RunWorkerAsync()
                        m_frmWatingStatus.ShowDialog()
                    End If
                Case "ExportExcel"
                    ' Export is offered only when a table with rows has been loaded.
                    If Not m_dtData Is Nothing AndAlso m_dtData.Rows.Count > 0 Then
                        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            Dim filepath As String
                            filepath = SaveFileDialog1.FileName
                            UltraGridExcelExporter1.Export(gvData, filepath)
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
    ''' Runs when the grid binds its data source; it fits all columns to the grid width and renames
    ''' two headers.
    ''' </summary>
    Private Sub gvData_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gvData.InitializeLayout
        Try
            Dim layout As UltraGridLayout
            Dim band As UltraGridBand

            layout = e.Layout
            band = layout.Bands(0)

            layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            band.Columns("CustomerNumber").Header.Caption = "Customer Number"
            band.Columns("CustomerNumber").MaxWidth = 200
            band.Columns("PostCode").Header.Caption = "Post Code"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub bgwDownloadCustomer_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwDownloadCustomer.DoWork
        DownloadCustomer()
    End Sub

    ''' <summary>
    ''' ProgressChanged runs on the thread that started the worker, which is why the dialog's bar
    ''' can be set here directly.
    ''' </summary>
    Private Sub bgwDownloadCustomer_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDownloadCustomer.ProgressChanged
        If Not m_frmWatingStatus Is Nothing Then
            m_frmWatingStatus.UltraProgressBar1.Value = e.ProgressPercentage
        End If
    End Sub

    ''' <summary>
    ''' Shows 100% and "Completed!", pumps messages so the text paints, waits one second, closes the
    ''' dialog, then reloads the grid. DownloadCustomer handles its own errors, so the reload
    ''' happens whether or not the download succeeded.
    ''' </summary>
    Private Sub bgwDownloadCustomer_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDownloadCustomer.RunWorkerCompleted
        If Not m_frmWatingStatus Is Nothing Then
            m_frmWatingStatus.UltraProgressBar1.Value = 100
            m_frmWatingStatus.lblStatus.Text = "Completed!"
            Application.DoEvents()
            System.Threading.Thread.Sleep(1000)
            m_frmWatingStatus.Dispose()
            m_frmWatingStatus.Close()
        End If

        LoadData()
    End Sub

    ''' <summary>
    ''' Enter (character 13) clears all column filters on the band and adds a single Contains
    ''' condition on the selected column, so only one filter is ever active.
    ''' </summary>
    Private Sub txtFilter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFilter.KeyPress
        If e.KeyChar = Chr(13) Then
            Try
                Dim strFilterFilterText As String = txtFilter.Text.Trim()
                Dim objCurrentBand As UltraGridBand
                objCurrentBand = gvData.DisplayLayout.Bands(0)
                objCurrentBand.ColumnFilters.ClearAllFilters()
                objCurrentBand.ColumnFilters(m_strFilterColumnName).FilterConditions.Add(FilterComparisionOperator.Contains, strFilterFilterText)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try
        End If
    End Sub

    'On Mouse Click grid
    Private Sub gvData_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles gvData.MouseClick

        ' The click may land on a child element such as the caption text, so the nearest enclosing
        ' header element is looked up.
        Dim elem As Infragistics.Win.UIElement = Me.gvData.DisplayLayout.UIElement.LastElementEntered
        Dim header As HeaderUIElement = TryCast(elem, HeaderUIElement)

        If header Is Nothing Then
            header = TryCast(elem.GetAncestor(GetType(HeaderUIElement)), HeaderUIElement)
        End If

        If header Is Nothing Then
            Exit Sub
        End If

        Dim col As UltraGridColumn = header.Header.Column
        If col Is Nothing Then
            Exit Sub
        End If

        ' Only String columns are accepted, since the filter uses a textual Contains; lblFind
        ' shows the chosen caption in angle brackets.
        If col.DataType = GetType(String) Then
            m_strFilterColumnName = col.Key
            lblFind.Text = "<" & col.Header.Caption & ">"
        End If
    End Sub
End Class
