' A settings dialog that copies values from the shared g_AppSettings object into its controls when
' it opens and writes them back when the user saves. Loading fills three tabs in turn: database
' connection, interface choices and sync interval. Saving handles the database tab first, because
' it checks the timeout and rebuilds the shared connection string. Only if that succeeds are the
' other two tabs written and SaveSettings called. The test button builds its own connection string
' from the current controls and leaves the stored settings untouched.
Imports System.Data.SqlClient

Public Class frmConfiguration

#Region " Tab Interface "


    Private Sub LoadDatabaseTab()
        txtServerName.Text = g_AppSettings.SQLServerName
        txtDatabase.Text = g_AppSettings.SQLDBName

        If g_AppSettings.SQLUseWindowAuth Then
            rdbUseWindowsAuth.Checked = True
        Else
            rdbUseSQLAuth.Checked = True
        End If

        txtUserName.Text = g_AppSettings.SQLUserName
        txtPassword.Text = g_AppSettings.SQLUserPass
        txtConnectionTimeout.Text = g_AppSettings.SQLConnectionTimeOut

        ' Called last so the enabled state of the credential boxes matches whichever
        ' authentication option was just checked.
        SetControlStatus()
    End Sub

    Private Function SaveDatabaseTab() As Boolean
        Dim strConnectionTimeout As String = txtConnectionTimeout.Text.Trim
        ' Returning False here keeps the old database settings and connection string, and the
        ' caller then stops without running the other saves.
        If strConnectionTimeout.Length = 0 Then
            MessageBox.Show("Please enter Connection Timeout!")
            txtConnectionTimeout.Focus()
            Return False
        End If

        g_AppSettings.SQLServerName = txtServerName.Text.Trim
        g_AppSettings.SQLDBName = txtDatabase.Text.Trim
        g_AppSettings.SQLUseWindowAuth = rdbUseWindowsAuth.Checked
        g_AppSettings.SQLUserName = txtUserName.Text.Trim
        g_AppSettings.SQLUserPass = txtPassword.Text.Trim
        g_AppSettings.SQLConnectionTimeOut = strConnectionTimeout

        ' The shared connection string is rebuilt from the values just stored, so code reading
        ' g_strConnectionString sees the new server and credentials even before SaveSettings runs.
        g_strConnectionString = clsMethods.BuildConnectionString(g_AppSettings.SQLUseWindowAuth, g_AppSettings.SQLServerName, g_AppSettings.SQLDBName, g_AppSettings.SQLConnectionTimeOut, g_AppSettings.SQLUserName, g_AppSettings.SQLUserPass)
        Return True
    End Function

    ''' <summary>
    ''' The user name, password and timeout boxes can be edited only under SQL authentication. Under
    ''' Windows authentication they keep their loaded text but cannot be changed, and saving still
    ''' requires that timeout text to be non-empty.
    ''' </summary>
    Private Sub SetControlStatus()
        Dim blnEnabled As Boolean = rdbUseSQLAuth.Checked

        txtUserName.Enabled = blnEnabled
        txtPassword.Enabled = blnEnabled
        txtConnectionTimeout.Enabled = blnEnabled
    End Sub

    Private Sub LoadInterfaceTab()
        chkIntfeEnable.Checked = g_AppSettings.INTFEnable
        ' Each interface option is set from its own stored flag, so the stored flags decide which
        ' option appears selected.
        rdbIntfMYOB.Checked = g_AppSettings.INTFUseMYOB
        rdbIntfXero.Checked = g_AppSettings.INTFUseXero
        rdbIntfBrivoRixNetSuite.Checked = g_AppSettings.INTFUseBrivoRixNetSuite
        rdbIntfKounta.Checked = g_AppSettings.INTFUseKounta
        rdbIntfMYOBAdv.Checked = g_AppSettings.INTFUseMYOBAdv

        chkValtatiaLogic.Checked = g_AppSettings.ValtatiaLogic

    End Sub

    Private Sub SaveInterfaceTab()
        g_AppSettings.INTFEnable = chkIntfeEnable.Checked
        g_AppSettings.INTFUseMYOB = rdbIntfMYOB.Checked
        g_AppSettings.INTFUseXero = rdbIntfXero.Checked
        g_AppSettings.INTFUseBrivoRixNetSuite = rdbIntfBrivoRixNetSuite.Checked
        g_AppSettings.INTFUseKounta = rdbIntfKounta.Checked
        g_AppSettings.INTFUseMYOBAdv = rdbIntfMYOBAdv.Checked


        g_AppSettings.ValtatiaLogic = chkValtatiaLogic.Checked
    End Sub

    Private Sub LoadSynchronizationTab()
        ' If the stored interval lies outside the control's Minimum to Maximum range, assigning
        ' Value throws, and the Load handler's catch shows the message.
        numSyncServiceInterval.Value = g_AppSettings.SyncServiceIntervalInSeconds
    End Sub

    Private Sub SaveSynchronizationTab()
        ' CInt rounds the decimal Value to the nearest whole number, with halves going to the even
        ' number, so 2.5 becomes 2.
        g_AppSettings.SyncServiceIntervalInSeconds = CInt(numSyncServiceInterval.Value)
    End Sub

#End Region

#Region " Form Event "

    Private Sub frmConfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tabs load in order inside one Try, so an exception in an earlier tab leaves the
        ' later tabs showing their designer defaults.
        Try
            LoadDatabaseTab()
            LoadInterfaceTab()
            LoadSynchronizationTab()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Save And Close"
                    ' A failed database save leaves DialogResult unset, so the modal form stays
                    ' open with the user's edits in place.
                    If Not SaveDatabaseTab() Then Exit Select
                    SaveInterfaceTab()
                    SaveSynchronizationTab()

                    g_AppSettings.SaveSettings()
                    ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case "Cancel"
                    ' Cancel writes nothing to g_AppSettings. Answering No keeps the form open.
                    If MessageBox.Show("Are you sure you want to continue?", "Cancel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

#End Region

    Private Sub txtConnectionTimeout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConnectionTimeout.KeyPress
        ' This code allows new input only if backspace or 0-9 is pressed.
        If Not (Asc(e.KeyChar) = 8) Then
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub btnTestDBConnection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTestDBConnection.Click
        Try
            Dim strConnectionTimeout As String = txtConnectionTimeout.Text.Trim
            ' This applies the same empty-timeout rule as SaveDatabaseTab, so a test and a save
            ' reject the same input.
            If strConnectionTimeout.Length = 0 Then
                MessageBox.Show("Please enter Connection Timeout!")
                txtConnectionTimeout.Focus()
                Exit Sub
            End If

            Dim strServerName As String = txtServerName.Text.Trim
            Dim strDatabase As String = txtDatabase.Text.Trim
            Dim strUserName As String = txtUserName.Text.Trim
            Dim strPassword As String = txtPassword.Text.Trim
            Dim strConnectionString As String = clsMethods.BuildConnectionString(rdbUseWindowsAuth.Checked, strServerName, strDatabase, strConnectionTimeout, strUserName, strPassword)

            ' Using disposes the connection even if Open throws. Any exception in this method
            ' shows the same failure box without the error text.
            Using sqlConnection As New SqlClient.SqlConnection(strConnectionString)
                sqlConnection.Open()
                MessageBox.Show("Database Connection Successful!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                sqlConnection.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show("Database Connection Failure!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Switching between the two authentication options always flips this button's state, so this
    ''' one handler covers both directions.
    ''' </summary>
    Private Sub rdbUseWindowsAuth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbUseWindowsAuth.CheckedChanged
        SetControlStatus()
    End Sub

End Class
