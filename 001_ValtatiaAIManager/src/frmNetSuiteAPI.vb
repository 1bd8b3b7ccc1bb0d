' Edits the NetSuite connection settings held in g_AppSettings and tests them. LoadNSSettings
' copies the settings into the controls when the form loads, and SaveNSSettings copies them back.
' The Save toolbar tool and the Test button then persist them. A test runs on bgWorker while a
' modal waiting form is shown, and the progress handlers drive that form. The completion handler
' closes it, using m_blnfrmWatingStatusRunStatus, which DoWork sets, to decide whether to show
' success.
Imports Infragistics.Win.UltraWinToolbars
Imports Valtatia.AI.API
Imports System
Imports System.ComponentModel
Imports System.Drawing
Public Class frmNetSuiteAPI

#Region "Init object level variables"
    Private m_frmWatingStatus As frmWaitingStatus
    ''' <summary>
    ''' Set to True when DoWork starts and False when it catches an exception; RunWorkerCompleted
    ''' reads it to choose whether to show the success message.
    ''' </summary>
    Private m_blnfrmWatingStatusRunStatus As Boolean = True
#End Region
    Private Sub LoadNSSettings()
        rdbUseNSTBA.Checked = g_AppSettings.NSUseTBA
        ' Both radio buttons are set so they always disagree; their shared CheckedChanged handler
        ' then enables only the matching group box.
        rdbUseNSUserCredential.Checked = Not g_AppSettings.NSUseTBA
        txtNSConsumerKey.Text = g_AppSettings.NSConsumerKey
        txtNSConsumerSecret.Text = g_AppSettings.NSConsumerSecret
        txtNSTokenID.Text = g_AppSettings.NSTokenID
        txtNSTokenSecret.Text = g_AppSettings.NSTokenSecret
        txtNSEmail.Text = g_AppSettings.NSEmail
        txtNSPassword.Text = g_AppSettings.NSPassword
        txtNSRoleID.Text = g_AppSettings.NSRoleID
        txtNSAPIURL.Text = g_AppSettings.NSApiUrl
        txtNSAccountID.Text = g_AppSettings.NSAccountID
        txtNSApplicationID.Text = g_AppSettings.NSApplcationID
        ' An exception here or in any earlier assignment skips the remaining ones, and the Load
        ' handler reports it.
        numNSPageSize.Value = g_AppSettings.NSPageSize
    End Sub
    ''' <summary>
    ''' Save NS Setting
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveNSSettings()
        ' Only the TBA radio is read, because credential mode is its negation. Every field is
        ' saved whatever the mode, so values in the disabled group are kept.
        g_AppSettings.NSUseTBA = rdbUseNSTBA.Checked
        g_AppSettings.NSConsumerKey = txtNSConsumerKey.Text
        g_AppSettings.NSConsumerSecret = txtNSConsumerSecret.Text
        g_AppSettings.NSTokenID = txtNSTokenID.Text
        g_AppSettings.NSTokenSecret = txtNSTokenSecret.Text
        g_AppSettings.NSEmail = txtNSEmail.Text
        g_AppSettings.NSPassword = txtNSPassword.Text
        g_AppSettings.NSRoleID = txtNSRoleID.Text
        g_AppSettings.NSApiUrl = txtNSAPIURL.Text
        g_AppSettings.NSAccountID = txtNSAccountID.Text
        g_AppSettings.NSApplcationID = txtNSApplicationID.Text
        ' CInt rounds a fractional value to the nearest even integer, so 2.5 becomes 2.
        g_AppSettings.NSPageSize = CInt(numNSPageSize.Value)
    End Sub

    Private Sub frmNetSuiteAPIIntegration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadNSSettings()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim KeyTool As String
            KeyTool = e.Tool.Key
            ' Only the "Save" key is handled; clicks on any other tool do nothing.
            Select Case KeyTool
                Case "Save"
                    SaveNSSettings()
                    ' SaveNSSettings only updates the in-memory settings object; this call
                    ' persists it.
                    g_AppSettings.SaveSettings()
                    MessageBox.Show("Save Successfully!", "Information")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub rdbNSUSeTBA_CheckedChanged(sender As Object, e As EventArgs) Handles rdbUseNSTBA.CheckedChanged, rdbUseNSUserCredential.CheckedChanged
        grbNSUseTBA.Enabled = rdbUseNSTBA.Checked
        ' Both buttons share this handler, and the result depends only on rdbUseNSTBA, so either
        ' event gives the same state.
        grbNSUseUserCredential.Enabled = Not rdbUseNSTBA.Checked
    End Sub

    Private Sub btnTestNetSuite_Click(sender As Object, e As EventArgs) Handles btnTestNetSuite.Click
        Try
            ' The settings are saved first because DoWork reads g_AppSettings, not the controls.
            ' As a result, entered values are persisted even if the test fails.
            SaveNSSettings()
            g_AppSettings.SaveSettings()
            m_frmWatingStatus = New frmWaitingStatus("Connecting to  NetSuite. Please wait...", bgWorker)
            ' The worker starts before ShowDialog because ShowDialog blocks until the completion
            ' handler closes the waiting form.
            bgWorker.RunWorkerAsync()
            m_frmWatingStatus.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub bgWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgWorker.DoWork
        Try
            m_blnfrmWatingStatusRunStatus = True
            ' NSPageSize is not copied into the test configuration.
            Dim objNSAPIConfig As New clsNetSuiteAPIConfiguration
            objNSAPIConfig.NSApiUrl = g_AppSettings.NSApiUrl
            objNSAPIConfig.NSUseTBA = g_AppSettings.NSUseTBA
            objNSAPIConfig.NSConsumerKey = g_AppSettings.NSConsumerKey
            objNSAPIConfig.NSConsumerSecret = g_AppSettings.NSConsumerSecret
            objNSAPIConfig.NSTokenID = g_AppSettings.NSTokenID
            objNSAPIConfig.NSTokenSecret = g_AppSettings.NSTokenSecret
            objNSAPIConfig.NSEmail = g_AppSettings.NSEmail
            objNSAPIConfig.NSPassword = g_AppSettings.NSPassword
            objNSAPIConfig.NSRoleID = g_AppSettings.NSRoleID
            objNSAPIConfig.NSAccountID = g_AppSettings.NSAccountID
            objNSAPIConfig.NSApplcationID = g_AppSettings.NSApplcationID

            Dim m_NSAPI As New clsNetSuite(objNSAPIConfig)
            m_NSAPI.SetServicePreferences(True, 5)
            bgWorker.ReportProgress(50, "Testing NetSuite. Please wait...")
            ' The count is discarded, since a call that returns without throwing is the test.
            Dim numCount As Integer = m_NSAPI.GetCustomerCount
            bgWorker.ReportProgress(90, "Testing NetSuite. Please wait...")
        Catch ex As Exception
            ' The exception is handled here, so it never reaches RunWorkerCompleted as e.Error;
            ' the flag is the only failure signal.
            m_blnfrmWatingStatusRunStatus = False
            MessageBox.Show("Tested Failed!" + vbCrLf + vbCrLf + ex.Message, "Error")
        End Try
    End Sub

    Private Sub bgWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        If Not m_frmWatingStatus Is Nothing Then
            m_frmWatingStatus.UltraProgressBar1.Value = e.ProgressPercentage
            ' Both ReportProgress calls pass a string, so UserState is never Nothing here.
            m_frmWatingStatus.lblStatus.Text = e.UserState.ToString
        End If
    End Sub

    Private Sub bgWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        If Not m_frmWatingStatus Is Nothing Then
            If m_blnfrmWatingStatusRunStatus Then
                m_frmWatingStatus.UltraProgressBar1.Value = 100
                m_frmWatingStatus.lblStatus.Text = "Tested Sucessfully!"
                ' Lets the 100% value and the message paint before Sleep blocks the UI thread for
                ' two seconds.
                Application.DoEvents()
                Threading.Thread.Sleep(2000)
            End If
            ' Getting rid of the waiting form ends the ShowDialog call in btnTestNetSuite_Click.
            m_frmWatingStatus.Dispose()
            m_frmWatingStatus.Close()
        End If
    End Sub


End Class
