''' <summary>
''' Edits the MYOB connection settings held in the shared g_AppSettings object. On load the form
''' copies those settings into its controls, and it copies trimmed control values back before
''' saving, granting access or choosing a company file. The Save tool and the company-file button
''' then persist the settings with g_AppSettings.SaveSettings, while granting access copies them and
''' then calls clsMyobHelper.ConnectToMyob(True). The two CheckedChanged handlers keep the cloud and
''' local groups, and the credential boxes, enabled to match the radio button and checkbox.
''' </summary>
Public Class frmMyobAPI

#Region "Private functions"
    ''' <summary>
    ''' Setting Checked here raises the CheckedChanged handlers whenever the loaded value differs
    ''' from the control's current value, which brings the enabled states into line with the loaded
    ''' settings.
    ''' </summary>
    Private Sub LoadMyobSettings()
        rdbUseMyobCloud.Checked = g_AppSettings.MYOBUseCloud
        txtMyobDeveloperKey.Text = g_AppSettings.MYOBDeveloperKey
        txtMyobDeveloperSecret.Text = g_AppSettings.MYOBDeveloperSecret
        txtMyobLocalApiUrl.Text = g_AppSettings.MYOBLocalApiUrl
        txtMyobCompanyFile.Text = g_AppSettings.MYOBCompanyFile
        lblCompanyName.Text = g_AppSettings.MYOBCompanyFileName
        chkMyobNeedAuthorized.Checked = g_AppSettings.MYOBNeedAuthorized
        txtMyobUsername.Text = g_AppSettings.MYOBUserID
        txtMyobPassword.Text = g_AppSettings.MYOBPassword
    End Sub

    ''' <summary>
    ''' Writes only to the in-memory settings and persists nothing by itself. The company name is
    ''' read back from the label, so it holds the last choice made in the company list.
    ''' </summary>
    Public Sub SaveMyobSettings()
        g_AppSettings.MYOBUseCloud = rdbUseMyobCloud.Checked
        g_AppSettings.MYOBDeveloperKey = txtMyobDeveloperKey.Text.Trim
        g_AppSettings.MYOBDeveloperSecret = txtMyobDeveloperSecret.Text.Trim
        g_AppSettings.MYOBLocalApiUrl = txtMyobLocalApiUrl.Text.Trim
        g_AppSettings.MYOBCompanyFile = txtMyobCompanyFile.Text.Trim
        g_AppSettings.MYOBCompanyFileName = lblCompanyName.Text.Trim
        g_AppSettings.MYOBNeedAuthorized = chkMyobNeedAuthorized.Checked
        g_AppSettings.MYOBUserID = txtMyobUsername.Text.Trim
        g_AppSettings.MYOBPassword = txtMyobPassword.Text.Trim
    End Sub

#End Region

    Private Sub frmMyobAPIIntegration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadMyobSettings()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Save"
                    SaveMyobSettings()
                    g_AppSettings.SaveSettings()
                    MessageBox.Show("Save Successfully!", "Information")
                ' Any tool other than Save does nothing.
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub rdbUseCloud_CheckedChanged(sender As Object, e As EventArgs) Handles rdbUseMyobCloud.CheckedChanged
        grbMyobDeveloper.Enabled = rdbUseMyobCloud.Checked
        grbMyobLocal.Enabled = Not rdbUseMyobCloud.Checked
    End Sub

    Private Sub chkNeedAuthorized_CheckedChanged(sender As Object, e As EventArgs) Handles chkMyobNeedAuthorized.CheckedChanged
        txtMyobUsername.Enabled = chkMyobNeedAuthorized.Checked
        txtMyobPassword.Enabled = chkMyobNeedAuthorized.Checked
    End Sub

    Private Sub btnGrantAccessToMyOB_Click(sender As Object, e As EventArgs) Handles btnGrantAccessToMyOB.Click
        Dim lstrMsg As String = "Warning!!!" + vbCrLf + vbCrLf
        lstrMsg += "You only do it if you have not been granted access to MYOB before" + vbCrLf
        lstrMsg += "Or you have changed the Secret key and Developer key" + vbCrLf
        lstrMsg += "This requires my.MYOB email and password credential. Make sure you have it." + vbCrLf + vbCrLf
        lstrMsg += "Are you sure you want to continue?"
        ' Only a Yes answer goes ahead. The settings are copied first so the connection uses the
        ' keys currently typed.
        If MessageBox.Show(lstrMsg, "Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            SaveMyobSettings()
            clsMyobHelper.ConnectToMyob(True)
        End If
    End Sub

    Private Sub btnMyobCompanyFile_Click(sender As Object, e As EventArgs) Handles btnMyobCompanyFile.Click
        ' Saves and persists the current values before the company list opens.
        SaveMyobSettings()
        g_AppSettings.SaveSettings()
        Using frm As New frmMyobCompanyList()
            ' On OK the chosen file and name go only into the controls. They reach g_AppSettings
            ' on the next save.
            If frm.ShowDialog = DialogResult.OK Then
                txtMyobCompanyFile.Text = frm.MyCompanyFile
                lblCompanyName.Text = frm.MyCompanyName
            End If
        End Using
    End Sub

End Class
