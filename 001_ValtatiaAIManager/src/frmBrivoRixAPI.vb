' The form edits the BrivoRix SQL Server connection, the default currency, the customer and
' supplier type IDs and a daily schedule time, all held in the shared g_AppSettings object, and
' SaveSettings writes them out. It also downloads customers and vendors from NetSuite on
' BackgroundWorker threads. Each record is matched by name against BrivoRix and goes into one of
' two XML batches, new or changed, which are passed to clsBrivoRixInterface.ActionSystemObject as
' an Insert and an Update. While a worker runs, a modal frmWaitingStatus dialog is shown; the
' ProgressChanged handlers update its bar and label, and the RunWorkerCompleted handlers close it.
' Both downloads share m_blnfrmWatingStatusRunStatus, which decides whether "Completed!" is shown
' at the end.
Imports System.Data.SqlClient
Imports System.Xml
Imports WelreRix.Integration
Imports Valtatia.AI.Manager.com.netsuite.webservices

''' <summary>
''' Settings screen for the BrivoRix database connection, default currency and type IDs, and the
''' daily download time. It also runs the customer and supplier downloads from NetSuite.
''' </summary>
Public Class frmBrivoRixAPI
    ''' <summary>
    ''' Created in the Load handler and passed to every clsBrivoRixInterface built here, so it is
    ''' Nothing if Load failed before reaching that line.
    ''' </summary>
    Private m_Logging As clsLogging
    ''' <summary>
    ''' Both download buttons reassign this one field, and whichever completion handler runs closes
    ''' the dialog it currently points to.
    ''' </summary>
    Private m_frmWatingStatus As frmWaitingStatus
    ''' <summary>
    ''' Each DoWork sets this to True at the start and to False in its failure handlers; the
    ''' RunWorkerCompleted handlers read it to choose between showing "Completed!" and closing at
    ''' once.
    ''' </summary>
    Private m_blnfrmWatingStatusRunStatus As Boolean = True

#Region " Methods and functions. "

    ''' <summary>
    ''' Copies the stored settings into the controls. Nothing is validated here; the values are
    ''' shown exactly as stored.
    ''' </summary>
    Private Sub LoadDatabaseTab()
        Me.txtServerName.Text = g_AppSettings.SQLServerNameBrivoRix
        Me.txtDatabase.Text = g_AppSettings.SQLDBNameBrivoRix
        ' Radio buttons in the same container uncheck each other, so only one of the pair needs to
        ' be set.
        If g_AppSettings.SQLUseWindowAuthBrivoRix = True Then
            Me.rdbUseWindowsAuth.Checked = True
        Else
            Me.rdbUseSQLAuth.Checked = True
        End If
        Me.txtUserName.Text = g_AppSettings.SQLUserNameBrivoRix
        Me.txtPassword.Text = g_AppSettings.SQLUserPassBrivoRix
        Me.txtConnectionTimeout.Text = g_AppSettings.SQLConnectionTimeOutBrivoRix
        ' The schedule is stored as a bare time such as "02:30 PM". Prefixing today's date in
        ' "yyyy-MM-dd " form gives a full string that DateTime.Parse accepts. If the stored text
        ' cannot be parsed, Parse throws, the Load handler shows the message, and the fields below
        ' stay empty.
        Me.dtpScheduleAt.Value = DateTime.Parse(DateTime.Now.ToString("yyyy-MM-dd ") + g_AppSettings.ScheduleTimeCustomerSupplier)

        Me.txtAppUserName.Text = g_AppSettings.SMUserName
        Me.txtDefaultCurrencyID.Text = g_AppSettings.SMDefaultCurrencyID
        Me.txtCustomerTypeID.Text = g_AppSettings.SMCustomerTypeID
        Me.txtSupplierTypeID.Text = g_AppSettings.SMSupplierTypeID

        ' Brings the enabled state of the SQL login boxes into line with the radio button just
        ' set.
        SetControlStatus()
    End Sub

    ''' <summary>
    ''' Writes the control values into g_AppSettings in memory only; the caller must call
    ''' SaveSettings to make them persist. A blank timeout returns before any setting is changed.
    ''' </summary>
    Private Sub SaveDatabaseTab()
        Dim strConnectionTimeout As String = Me.txtConnectionTimeout.Text.Trim
        If strConnectionTimeout.Length = 0 Then
            MessageBox.Show("Please enter Connection Timeout!")
            Me.txtConnectionTimeout.Focus()
            Exit Sub
        End If
        g_AppSettings.SQLServerNameBrivoRix = Me.txtServerName.Text.Trim
        g_AppSettings.SQLDBNameBrivoRix = Me.txtDatabase.Text.Trim
        g_AppSettings.SQLUseWindowAuthBrivoRix = Me.rdbUseWindowsAuth.Checked
        g_AppSettings.SQLUserNameBrivoRix = Me.txtUserName.Text.Trim
        g_AppSettings.SQLUserPassBrivoRix = Me.txtPassword.Text.Trim
        g_AppSettings.SQLConnectionTimeOutBrivoRix = strConnectionTimeout
        ' "hh:mm tt" is a 12-hour time with AM/PM, so 14:30 is stored as "02:30 PM", the form
        ' LoadDatabaseTab parses back.
        g_AppSettings.ScheduleTimeCustomerSupplier = Me.dtpScheduleAt.Value.ToString("hh:mm tt")
        ' The connection string is rebuilt from the values just assigned, so code that reads
        ' g_strConnectionStringBrivoRix uses the new settings.
        g_strConnectionStringBrivoRix = clsMethods.BuildConnectionString(g_AppSettings.SQLUseWindowAuthBrivoRix, g_AppSettings.SQLServerNameBrivoRix, g_AppSettings.SQLDBNameBrivoRix, g_AppSettings.SQLConnectionTimeOutBrivoRix, g_AppSettings.SQLUserNameBrivoRix, g_AppSettings.SQLUserPassBrivoRix)

        ' The download workers read these values and write them into every customer and supplier
        ' XML record.
        g_AppSettings.SMUserName = Me.txtAppUserName.Text.Trim
        g_AppSettings.SMDefaultCurrencyID = Me.txtDefaultCurrencyID.Text.Trim
        g_AppSettings.SMCustomerTypeID = Me.txtCustomerTypeID.Text.Trim
        g_AppSettings.SMSupplierTypeID = Me.txtSupplierTypeID.Text.Trim
    End Sub

    ''' <summary>
    ''' The user name, password and timeout boxes are enabled only under SQL authentication. Under
    ''' Windows authentication the timeout box is disabled as well, so its stored value is kept
    ''' unchanged.
    ''' </summary>
    Private Sub SetControlStatus()
        Dim blnUseSQLAuth As Boolean = Me.rdbUseSQLAuth.Checked
        Me.txtUserName.Enabled = blnUseSQLAuth
        Me.txtPassword.Enabled = blnUseSQLAuth
        Me.txtConnectionTimeout.Enabled = blnUseSQLAuth
    End Sub

#End Region

#Region " Form controls events "

    ''' <summary>
    ''' Settings are loaded before the logger is created, so an exception in LoadDatabaseTab leaves
    ''' m_Logging as Nothing.
    ''' </summary>
    Private Sub frmBrivoRixAPIIntegration_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.LoadDatabaseTab()
            m_Logging = New clsLogging(g_strLoggingFolder, g_strLoggingFileName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Only the "Save" tool key is handled; other toolbar clicks do nothing. SaveDatabaseTab
    ''' updates memory, and SaveSettings then persists it.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim strToolKey As String = e.Tool.Key
            Select Case strToolKey
                Case "Save"
                    Me.SaveDatabaseTab()
                    g_AppSettings.SaveSettings()
                    MessageBox.Show("Save Successfully!", "Information")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Lets through Backspace (code 8) and the ASCII digits 48 to 57; setting Handled stops any
    ''' other key from reaching the text box. For example, '5' (53) is accepted and '-' (45) is
    ''' rejected.
    ''' </summary>
    Private Sub txtConnectionTimeout_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtConnectionTimeout.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks for a timeout, saves and persists the settings, then opens a SqlConnection to prove
    ''' the settings work.
    ''' </summary>
    Private Sub btnTestDBConnection_Click(sender As Object, e As EventArgs) Handles btnTestDBConnection.Click
        Try
            Dim strConnectionTimeout As String = Me.txtConnectionTimeout.Text.Trim
            If strConnectionTimeout.Length = 0 Then
                MessageBox.Show("Please enter Connection Timeout!")
                Me.txtConnectionTimeout.Focus()
                Exit Sub
            End If

            Dim strDBServer As String = Me.txtServerName.Text.Trim
            Dim strDBName As String = Me.txtDatabase.Text.Trim
            Dim strDBUser As String = Me.txtUserName.Text.Trim
            Dim strDBPass As String = Me.txtPassword.Text.Trim

            ' The settings are saved before the test, so they are kept even if the connection then
            ' fails.
            Me.SaveDatabaseTab()
            g_AppSettings.SaveSettings()

            ' Builds the connection string again from the trimmed control values, the same ones
            ' SaveDatabaseTab just stored.
            g_strConnectionStringBrivoRix = clsMethods.BuildConnectionString(Me.rdbUseWindowsAuth.Checked, strDBServer, strDBName, strConnectionTimeout, strDBUser, strDBPass)
            ' The Using block disposes the connection even when Open throws.
            Using serverSource As New SqlConnection(g_strConnectionStringBrivoRix)
                serverSource.Open()
                MessageBox.Show("Database Connection Successful!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                serverSource.Close()
            End Using
        Catch ex As Exception
            ' Every exception in the Try, including one from saving the settings, is reported as a
            ' connection failure, and the exception text is not shown.
            MessageBox.Show("Database Connection Failure!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checking either radio button unchecks the other, so this radio's CheckedChanged fires for
    ''' both directions of the switch and one handler covers both.
    ''' </summary>
    Private Sub rdbUseWindowsAuth_CheckedChanged(sender As Object, e As EventArgs) Handles rdbUseWindowsAuth.CheckedChanged
        Me.SetControlStatus()
    End Sub

    Private Sub btnDownloadCustomersFromNS_Click(sender As Object, e As EventArgs) Handles btnDownloadCustomersFromNS.Click
        Try
            ' The config table is loaded into g_dtConfigOption before the worker starts, because
            ' DoWork reads the subsidiary IDs from it.
            g_dtConfigOption = clsDbConfigOptions.GetDataTable
            m_frmWatingStatus = New frmWaitingStatus("Downloading Customers. Please wait...", Me.bgwDownloadlCustomers)
            ' The worker starts before ShowDialog. ShowDialog blocks this handler but still pumps
            ' messages, so the worker's ProgressChanged and RunWorkerCompleted events run on the
            ' UI thread while the dialog is open.
            Me.bgwDownloadlCustomers.RunWorkerAsync()
            m_frmWatingStatus.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub btnDownloadSuppliersFromNS_Click(sender As Object, e As EventArgs) Handles btnDownloadSuppliersFromNS.Click
        Try
            ' Same order as the customer button; the supplier worker reads only the secondary
            ' subsidiary ID from this table.
            g_dtConfigOption = clsDbConfigOptions.GetDataTable
            m_frmWatingStatus = New frmWaitingStatus("Downloading Suppliers. Please wait...", Me.bgwDownloadSuppliers)
            Me.bgwDownloadSuppliers.RunWorkerAsync()
            m_frmWatingStatus.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a BrivoRix interface from the saved settings, not from the controls, and starts it.
    ''' CUInt turns the stored timeout string into a number, for example "30" becomes 30.
    ''' </summary>
    Private Sub btnStartBrivoRix_Click(sender As Object, e As EventArgs) Handles btnStartBrivoRix.Click
        Dim objBrivoRix As clsBrivoRixInterface
        Dim strDbBrivoRixName As String = g_AppSettings.SQLDBNameBrivoRix
        Dim strDbBrivoRixServer As String = g_AppSettings.SQLServerNameBrivoRix
        Dim blnBrivoRixUsesWindowAuth As Boolean = g_AppSettings.SQLUseWindowAuthBrivoRix
        Dim strDbBrivoRixUser As String = g_AppSettings.SQLUserNameBrivoRix
        Dim strDbBrivoRixPass As String = g_AppSettings.SQLUserPassBrivoRix
        Dim strDbBrivoRixTimeOut As String = g_AppSettings.SQLConnectionTimeOutBrivoRix
        Dim strDTUser As String = g_AppSettings.SMUserName

        objBrivoRix = New clsBrivoRixInterface(m_Logging, strDbBrivoRixName, strDbBrivoRixServer, blnBrivoRixUsesWindowAuth, strDbBrivoRixUser, strDbBrivoRixPass, CUInt(strDbBrivoRixTimeOut), strDTUser)
        objBrivoRix.Start()
    End Sub

    ''' <summary>
    ''' Runs the service steps in this order on the UI thread: load local variables, initialise the
    ''' BrivoRix and NetSuite variables, then process the sync.
    ''' </summary>
    Private Sub btnStartSyncingData_Click(sender As Object, e As EventArgs) Handles btnStartSyncingData.Click
        Dim objService As ValtatiaAIService
        objService = New ValtatiaAIService
        objService.LoadLocalVariables()
        objService.IniBrivoRixNetSuiteVariables()
        objService.ProcessDataSync()
    End Sub

#End Region

#Region " Methods and functions for customer download "

    ''' <summary>
    ''' Builds one XML batch of new customers and one of changed customers from the NetSuite list,
    ''' then sends each batch to BrivoRix in a single call.
    ''' </summary>
    Private Sub bgwDownloadCustomers_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwDownloadlCustomers.DoWork
        ' The outer Try covers the NetSuite download and the building of the batches; the import
        ' into BrivoRix has its own inner Try below.
        Try
            ' Reset on every run because the flag is shared by both downloads.
            m_blnfrmWatingStatusRunStatus = True

            ' Each batch starts with its root element and is closed after the loop, so the string
            ' is always well-formed XML for LoadXml, even when no records were added.
            Dim strBrivoRixCustomerNewData As String = "<CustomerObject>"
            Dim strBrivoRixCustomerUpdateData As String = "<CustomerObject>"
            ' These flags decide whether a batch is sent, so an empty batch is never passed to
            ' BrivoRix.
            Dim blnContainsNewRecord As Boolean = False
            Dim blnContainsUpdateRecord As Boolean = False

            'Get defaul currencyID
            Dim strDefaultCurrencyID As String = g_AppSettings.SMDefaultCurrencyID
            'Get defaul CustomerTypeID
            Dim strCustomerTypeID As String = g_AppSettings.SMCustomerTypeID
            ' Read from the table that the button handler loaded just before starting the worker.
            Dim strSubsidiaryPrimaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiaryPrimaryID")
            Dim strSubsidiarySecondaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiarySecondaryID")

            ' The pause blocks only the worker thread, not the UI.
            Threading.Thread.Sleep(1000)
            ' Progress 0 with a message resets the bar and changes the label. ReportProgress
            ' throws InvalidOperationException unless WorkerReportsProgress is enabled on the
            ' component.
            Me.bgwDownloadlCustomers.ReportProgress(0, "Connecting to NetSuite. Please wait...")
            Dim objNetSuiteConfig As New clsNetSuiteAPIConfiguration
            objNetSuiteConfig.NSApiUrl = g_AppSettings.NSApiUrl
            objNetSuiteConfig.NSUseTBA = g_AppSettings.NSUseTBA
            objNetSuiteConfig.NSConsumerKey = g_AppSettings.NSConsumerKey
            objNetSuiteConfig.NSConsumerSecret = g_AppSettings.NSConsumerSecret
            objNetSuiteConfig.NSTokenID = g_AppSettings.NSTokenID
            objNetSuiteConfig.NSTokenSecret = g_AppSettings.NSTokenSecret
            objNetSuiteConfig.NSEmail = g_AppSettings.NSEmail
            objNetSuiteConfig.NSPassword = g_AppSettings.NSPassword
            objNetSuiteConfig.NSRoleID = g_AppSettings.NSRoleID
            objNetSuiteConfig.NSAccountID = g_AppSettings.NSAccountID
            objNetSuiteConfig.NSApplcationID = g_AppSettings.NSApplcationID
            Dim netSuite As clsNetSuite = New clsNetSuite(objNetSuiteConfig)
            ' 70 and 100 are fixed steps around setting the service preferences; they do not
            ' measure any work.
            Me.bgwDownloadlCustomers.ReportProgress(70)
            ' The page size for the NetSuite calls comes from the settings.
            netSuite.SetServicePreferences(True, g_AppSettings.NSPageSize)
            Me.bgwDownloadlCustomers.ReportProgress(100)

            Threading.Thread.Sleep(1000)
            Me.bgwDownloadlCustomers.ReportProgress(0, "Pulling Customer List. Please wait...")
            ' The list is limited by the two subsidiary IDs read above.
            Dim listCustomers As List(Of Customer) = netSuite.GetCustomerList(strSubsidiaryPrimaryID, strSubsidiarySecondaryID)
            Dim customerCount As Integer = listCustomers.Count
            For i As Integer = 0 To customerCount - 1
                ' Cancellation is checked before each record. Exiting here sends neither batch, so
                ' nothing is written to BrivoRix.
                If Me.bgwDownloadlCustomers.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                Dim objCustomer As Customer = listCustomers(i)
                Dim strCustomerName As String = objCustomer.companyName
                Dim strNetsuiteID As String = objCustomer.internalId

                ' Customers are matched by company name, not by NetSuite ID. When several rows
                ' match, only the first is used.
                Dim dtCustomer As DataTable = clsDbSMCustomer.GetCustomerByName(strCustomerName)
                If dtCustomer.Rows.Count = 0 Then
                    strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "<Customer>"
                    ' The name and the NetSuite ID go through EncodeEntry; the currency and type
                    ' IDs from settings are inserted as they are.
                    strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "<Name>" & clsMethods.EncodeEntry(strCustomerName) & "</Name>"
                    strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "<CurrencyID>" & strDefaultCurrencyID & "</CurrencyID>"
                    strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "<CustomerTypeID>" & strCustomerTypeID & "</CustomerTypeID>"
                    strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "<ExternalReference>" & clsMethods.EncodeEntry(strNetsuiteID) & "</ExternalReference>"
                    strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "</Customer>"
                    blnContainsNewRecord = True
                Else
                    With dtCustomer.Rows(0)
                        ' The CustomerID and Version read here are sent back in the update record.
                        Dim intCustomerID As Integer = CInt(.Item("CustomerID"))
                        Dim intVersion As Integer = CInt(.Item("Version"))
                        ' Appending "" turns a DBNull column into an empty string, so the
                        ' comparisons below never see DBNull.
                        Dim strExternalReference As String = .Item("ExternalReference") & ""
                        Dim strCustomerCurrencyID As String = .Item("CurrencyID") & ""

                        ' An update is queued if the NetSuite ID differs from the stored reference
                        ' (ignoring case and outer spaces), if the stored currency differs from
                        ' the default, or if the reference is blank. For example, a stored
                        ' reference of "1234" with currency "2" against a NetSuite ID of "1234"
                        ' and a default of "1" is queued, and the update resets the currency to
                        ' "1". The blank test still queues the record when both IDs are empty.
                        ' VB's Or evaluates all three conditions.
                        If strNetsuiteID.Trim.ToUpper <> strExternalReference.Trim.ToUpper Or
                           strCustomerCurrencyID <> strDefaultCurrencyID Or
                           strExternalReference.Trim.Length = 0 Then

                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<Customer>"
                            ' Unlike an insert record, an update record carries CustomerID and
                            ' Version.
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<CustomerID>" & intCustomerID.ToString & "</CustomerID>"
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<Name>" & clsMethods.EncodeEntry(strCustomerName) & "</Name>"
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<CurrencyID>" & strDefaultCurrencyID & "</CurrencyID>"
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<Version>" & intVersion.ToString & "</Version>"
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<CustomerTypeID>" & strCustomerTypeID & "</CustomerTypeID>"
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "<ExternalReference>" & clsMethods.EncodeEntry(strNetsuiteID) & "</ExternalReference>"
                            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "</Customer>"
                            blnContainsUpdateRecord = True
                        End If
                    End With
                End If

                ' The last record reports 99 and the rest report i × 100 / count, rounded. With 8
                ' customers, i = 3 gives 37.5, which Convert.ToInt32 rounds to even, so 38. An
                ' empty list skips the loop, so there is no division by zero.
                If i = customerCount - 1 Then
                    Me.bgwDownloadlCustomers.ReportProgress(99)
                Else
                    Me.bgwDownloadlCustomers.ReportProgress(Convert.ToInt32(i * (100 / customerCount)))
                End If
            Next

            ' The root elements are closed only now, after all records have been appended.
            strBrivoRixCustomerNewData = strBrivoRixCustomerNewData & "</CustomerObject>"
            strBrivoRixCustomerUpdateData = strBrivoRixCustomerUpdateData & "</CustomerObject>"
            Me.bgwDownloadlCustomers.ReportProgress(0, "Importing Customer List into BrivoRix. Please wait...")

            ' Failures while connecting to BrivoRix or sending the batches are caught here, so
            ' they do not reach the outer handler's CancelAsync.
            Try
                ' The connection values are read from g_AppSettings at import time, so edits in
                ' the controls that were never saved are not used.
                Dim strDbBrivoRixName As String = g_AppSettings.SQLDBNameBrivoRix
                Dim strDbBrivoRixServer As String = g_AppSettings.SQLServerNameBrivoRix
                Dim blnBrivoRixUsesWindowAuth As Boolean = g_AppSettings.SQLUseWindowAuthBrivoRix
                Dim strDbBrivoRixUser As String = g_AppSettings.SQLUserNameBrivoRix
                Dim strDbBrivoRixPass As String = g_AppSettings.SQLUserPassBrivoRix
                Dim strDbBrivoRixTimeOut As String = g_AppSettings.SQLConnectionTimeOutBrivoRix
                Dim strDTUser As String = g_AppSettings.SMUserName
                ' CUInt throws for a blank or non-numeric stored timeout, which ends the import in
                ' the catch below.
                Dim objBrivoRix As clsBrivoRixInterface = New clsBrivoRixInterface(m_Logging, strDbBrivoRixName, strDbBrivoRixServer, blnBrivoRixUsesWindowAuth, strDbBrivoRixUser, strDbBrivoRixPass, CUInt(strDbBrivoRixTimeOut), strDTUser)

                Me.bgwDownloadlCustomers.ReportProgress(0, "Inserting New Customers  into BrivoRix. Please wait...")
                Threading.Thread.Sleep(1000)
                ' All new customers go to BrivoRix in a single Insert call.
                If blnContainsNewRecord = True Then
                    Dim xmlCustomerObject As New XmlDocument
                    xmlCustomerObject.LoadXml(strBrivoRixCustomerNewData)
                    objBrivoRix.ActionSystemObject("Customer", xmlCustomerObject, NotificationEventType.Insert, 0)
                End If

                ' The bar is set to 50 between the insert stage and the update stage.
                Me.bgwDownloadlCustomers.ReportProgress(50, "Updating existing Customers in BrivoRix. Please wait...")
                Threading.Thread.Sleep(1000)
                If blnContainsUpdateRecord = True Then
                    Dim xmlCustomerObject As New XmlDocument
                    xmlCustomerObject.LoadXml(strBrivoRixCustomerUpdateData)
                    objBrivoRix.ActionSystemObject("Customer", xmlCustomerObject, NotificationEventType.Update, 0)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try
        Catch ex As Exception
            ' Marks the run as failed so the completion handler closes the dialog without showing
            ' "Completed!". CancelAsync sets CancellationPending, which requires
            ' WorkerSupportsCancellation to be enabled.
            m_blnfrmWatingStatusRunStatus = False
            Me.bgwDownloadlCustomers.CancelAsync()
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this event on the thread that started it, so the dialog's controls
    ''' can be set here. Progress values are 0 to 100. A call without a message, such as
    ''' ReportProgress(70), moves only the bar and keeps the current label.
    ''' </summary>
    Private Sub bgwDownloadCustomer_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDownloadlCustomers.ProgressChanged
        If m_frmWatingStatus Is Nothing = False Then
            Me.m_frmWatingStatus.UltraProgressBar1.Value = e.ProgressPercentage
            If e.UserState Is Nothing = False Then
                Me.m_frmWatingStatus.lblStatus.Text = e.UserState & ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the shared flag is read here; e.Error and e.Cancelled are not checked. On success,
    ''' DoEvents repaints the dialog and the two-second sleep on the UI thread keeps "Completed!"
    ''' visible. Closing the dialog ends ShowDialog in the button handler.
    ''' </summary>
    Private Sub bgwDownloadCustomer_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDownloadlCustomers.RunWorkerCompleted
        If m_frmWatingStatus Is Nothing = False Then
            If m_blnfrmWatingStatusRunStatus = True Then
                Me.m_frmWatingStatus.UltraProgressBar1.Value = 100
                Me.m_frmWatingStatus.lblStatus.Text = "Completed!"
                Application.DoEvents()
                Threading.Thread.Sleep(2000)
            End If

            Me.m_frmWatingStatus.Dispose()
            Me.m_frmWatingStatus.Close()
        End If
    End Sub

#End Region

#Region " Methods and functions for supplier download "

    ''' <summary>
    ''' Follows the customer worker, with these differences: only the secondary subsidiary ID is
    ''' used, null names and IDs become empty strings, two flags are fixed to false, and an import
    ''' failure also marks the run as failed.
    ''' </summary>
    Private Sub bgwDownloadSuppliers_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwDownloadSuppliers.DoWork
        Try
            ' Read before the run flag is reset, from the table loaded by the button handler.
            Dim strSubsidiarySecondaryID As String = clsDbConfigOptions.GetConfigValue(g_dtConfigOption, "NSSubsidiarySecondaryID")
            m_blnfrmWatingStatusRunStatus = True
            Dim strBrivoRixSupplierNewData As String = "<SupplierObject>"
            Dim strBrivoRixSupplierUpdateData As String = "<SupplierObject>"
            Dim blnContainsNewRecord As Boolean = False
            Dim blnContainsUpdateRecord As Boolean = False

            'Get defaul currencyID
            Dim strDefaultCurrencyID As String = g_AppSettings.SMDefaultCurrencyID
            'Get defaul supplierTypeID
            Dim strSupplierTypeID As String = g_AppSettings.SMSupplierTypeID

            Threading.Thread.Sleep(1000)
            Me.bgwDownloadSuppliers.ReportProgress(0, "Connecting to NetSuite. Please wait...")
            Dim objNetSuiteConfig As New clsNetSuiteAPIConfiguration
            objNetSuiteConfig.NSApiUrl = g_AppSettings.NSApiUrl
            objNetSuiteConfig.NSUseTBA = g_AppSettings.NSUseTBA
            objNetSuiteConfig.NSConsumerKey = g_AppSettings.NSConsumerKey
            objNetSuiteConfig.NSConsumerSecret = g_AppSettings.NSConsumerSecret
            objNetSuiteConfig.NSTokenID = g_AppSettings.NSTokenID
            objNetSuiteConfig.NSTokenSecret = g_AppSettings.NSTokenSecret
            objNetSuiteConfig.NSEmail = g_AppSettings.NSEmail
            objNetSuiteConfig.NSPassword = g_AppSettings.NSPassword
            objNetSuiteConfig.NSRoleID = g_AppSettings.NSRoleID
            objNetSuiteConfig.NSAccountID = g_AppSettings.NSAccountID
            objNetSuiteConfig.NSApplcationID = g_AppSettings.NSApplcationID

            ' The label changes before the NetSuite client is created.
            Me.bgwDownloadSuppliers.ReportProgress(0, "Pulling Supplier List. Please wait...")
            Dim netSuite As clsNetSuite = New clsNetSuite(objNetSuiteConfig)
            Me.bgwDownloadSuppliers.ReportProgress(70)
            netSuite.SetServicePreferences(True, g_AppSettings.NSPageSize)
            Me.bgwDownloadSuppliers.ReportProgress(100)

            Threading.Thread.Sleep(1000)
            Dim listSuppliers As List(Of Vendor) = netSuite.GetVendorList(strSubsidiarySecondaryID)
            Dim supplierCount As Integer = listSuppliers.Count
            For i As Integer = 0 To supplierCount - 1
                If Me.bgwDownloadSuppliers.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                Dim supplier As Vendor = listSuppliers(i)
                ' If(x, "") replaces a null name or ID with an empty string, so the later Trim and
                ' ToUpper calls do not throw. An empty name is still looked up as it is.
                Dim strSupplierName As String = If(supplier.companyName, "")
                Dim strNetsuiteID As String = If(supplier.internalId, "")

                ' As with customers, suppliers are matched by name and only the first matching row
                ' is used.
                Dim dtSupplier As DataTable = clsDbSMSupplier.GetSupplierByName(strSupplierName)
                If dtSupplier.Rows.Count = 0 Then
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<Supplier>"
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<Name>" & clsMethods.EncodeEntry(strSupplierName) & "</Name>"
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<CurrencyID>" & strDefaultCurrencyID & "</CurrencyID>"
                    ' IsMill and IsTransport are always written as false, in both new and update
                    ' records.
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<IsMill>false</IsMill>"
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<IsTransport>false</IsTransport>"
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<SupplierTypeID>" & strSupplierTypeID & "</SupplierTypeID>"
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "<ExternalReference>" & clsMethods.EncodeEntry(strNetsuiteID) & "</ExternalReference>"
                    strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "</Supplier>"
                    blnContainsNewRecord = True
                Else
                    With dtSupplier.Rows(0)
                        Dim intSupplierID As Integer = CInt(.Item("SupplierID"))
                        Dim intVersion As Integer = CInt(.Item("Version"))
                        Dim strExternalReference As String = .Item("ExternalReference") & ""
                        Dim strSupplierCurrencyID As String = .Item("CurrencyID") & ""

                        ' Same three conditions as for customers: an ID mismatch, a currency other
                        ' than the default, or a blank stored reference.
                        If strNetsuiteID.Trim.ToUpper <> strExternalReference.Trim.ToUpper Or
                           strSupplierCurrencyID <> strDefaultCurrencyID Or
                           strExternalReference.Trim.Length = 0 Then

                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<Supplier>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<SupplierID>" & intSupplierID.ToString & "</SupplierID>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<Name>" & clsMethods.EncodeEntry(strSupplierName) & "</Name>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<CurrencyID>" & strDefaultCurrencyID & "</CurrencyID>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<IsMill>false</IsMill>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<IsTransport>false</IsTransport>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<Version>" & intVersion.ToString & "</Version>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<SupplierTypeID>" & strSupplierTypeID & "</SupplierTypeID>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "<ExternalReference>" & clsMethods.EncodeEntry(strNetsuiteID) & "</ExternalReference>"
                            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "</Supplier>"
                            blnContainsUpdateRecord = True
                        End If
                    End With
                End If

                ' Same progress formula as for customers, with the last record reporting 99.
                If i = supplierCount - 1 Then
                    Me.bgwDownloadSuppliers.ReportProgress(99)
                Else
                    Me.bgwDownloadSuppliers.ReportProgress(Convert.ToInt32(i * (100 / supplierCount)))
                End If
            Next

            strBrivoRixSupplierNewData = strBrivoRixSupplierNewData & "</SupplierObject>"
            strBrivoRixSupplierUpdateData = strBrivoRixSupplierUpdateData & "</SupplierObject>"
            Me.bgwDownloadSuppliers.ReportProgress(0, "Importing Supplier List into BrivoRix. Please wait...")

            Try
                Dim strDbBrivoRixName As String = g_AppSettings.SQLDBNameBrivoRix
                Dim strDbBrivoRixServer As String = g_AppSettings.SQLServerNameBrivoRix
                Dim blnBrivoRixUsesWindowAuth As Boolean = g_AppSettings.SQLUseWindowAuthBrivoRix
                Dim strDbBrivoRixUser As String = g_AppSettings.SQLUserNameBrivoRix
                Dim strDbBrivoRixPass As String = g_AppSettings.SQLUserPassBrivoRix
                Dim strDbBrivoRixTimeOut As String = g_AppSettings.SQLConnectionTimeOutBrivoRix
                Dim strDTUser As String = g_AppSettings.SMUserName
                Dim objBrivoRix As clsBrivoRixInterface = New clsBrivoRixInterface(m_Logging, strDbBrivoRixName, strDbBrivoRixServer, blnBrivoRixUsesWindowAuth, strDbBrivoRixUser, strDbBrivoRixPass, CUInt(strDbBrivoRixTimeOut), strDTUser)

                Me.bgwDownloadSuppliers.ReportProgress(0, "Inserting New Suppliers  into BrivoRix. Please wait...")
                Threading.Thread.Sleep(1000)
                If blnContainsNewRecord = True Then
                    Dim xmlSupplierObject As New XmlDocument
                    xmlSupplierObject.LoadXml(strBrivoRixSupplierNewData)
                    objBrivoRix.ActionSystemObject("Supplier", xmlSupplierObject, NotificationEventType.Insert, 0)
                End If

                ' Unlike the customer worker, the update stage here sets the bar back to 0, not
                ' 50.
                Me.bgwDownloadSuppliers.ReportProgress(0, "Updating existing Suppliers  in BrivoRix. Please wait...")
                Threading.Thread.Sleep(1000)
                If blnContainsUpdateRecord = True Then
                    Dim xmlSupplierObject As New XmlDocument
                    xmlSupplierObject.LoadXml(strBrivoRixSupplierUpdateData)
                    objBrivoRix.ActionSystemObject("Supplier", xmlSupplierObject, NotificationEventType.Update, 0)
                End If

            Catch ex As Exception
                ' Unlike the customer worker, an import failure here clears the run flag, so the
                ' dialog closes without showing "Completed!".
                m_blnfrmWatingStatusRunStatus = False
                MessageBox.Show(ex.Message, "Error")
            End Try
        Catch ex As Exception
            ' Same failure path as for customers: the flag is cleared, cancellation is requested
            ' and the message is shown.
            m_blnfrmWatingStatusRunStatus = False
            Me.bgwDownloadSuppliers.CancelAsync()
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as the customer handler, and it updates the same shared dialog field.
    ''' </summary>
    Private Sub bgwDownloadSuppliers_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwDownloadSuppliers.ProgressChanged
        If m_frmWatingStatus Is Nothing = False Then
            Me.m_frmWatingStatus.UltraProgressBar1.Value = e.ProgressPercentage
            If e.UserState Is Nothing = False Then
                Me.m_frmWatingStatus.lblStatus.Text = e.UserState & ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' As with customers, only the shared flag decides whether "Completed!" is shown before the
    ''' dialog is disposed and closed.
    ''' </summary>
    Private Sub bgwDownloadSuppliers_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwDownloadSuppliers.RunWorkerCompleted
        If m_frmWatingStatus Is Nothing = False Then
            If m_blnfrmWatingStatusRunStatus = True Then
                Me.m_frmWatingStatus.UltraProgressBar1.Value = 100
                Me.m_frmWatingStatus.lblStatus.Text = "Completed!"
                Application.DoEvents()
                Threading.Thread.Sleep(2000)
            End If

            Me.m_frmWatingStatus.Dispose()
            Me.m_frmWatingStatus.Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs the same two setup calls as the sync button, then calls GetSI with a fixed document
    ''' number.
    ''' </summary>
    Private Sub btnTestGetPO_Click(sender As Object, e As EventArgs) Handles btnTestGetPO.Click
        Dim objService As ValtatiaAIService
        objService = New ValtatiaAIService
        objService.LoadLocalVariables()
        objService.IniBrivoRixNetSuiteVariables()

        objService.GetSI("PO-00026")
    End Sub
End Class
