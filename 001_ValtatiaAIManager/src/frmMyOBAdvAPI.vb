' Edits the web service connection, label file paths, dispatch label printing flag and barcode
' scanner choice held in the shared g_AppSettings object. On load the controls are filled from
' g_AppSettings, and the scanner list is then rebuilt from the OPOS devices found on the machine.
' Saving copies the controls back into g_AppSettings and then persists them with SaveSettings, and
' both the Save tool and the connection test do this in that order. The test therefore logs in
' with the values just entered rather than with older stored ones.
Imports WelreRix.clsDBConnector
Imports System.Data.OleDb
Imports Microsoft.PointOfService
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports Newtonsoft.Json
Imports Valtatia.AI.API
Public Class frmMyOBAdvAPI
    ''' <summary>
    ''' Counterpart of SaveMyOBAdvSettings, so a setting added to one must be added to the other.
    ''' </summary>
    Private Sub LoadMyOBAdvSettings()
        txtMyOBAdvWSEnpoint.Text = g_AppSettings.MyobAdvWSEndpointURL
        txtMyOBAdvAPIUser.Text = g_AppSettings.MyobAdvAPIUsername
        txtMyOBAdvUserPass.Text = g_AppSettings.MyobAdvAPIPass
        txtMyOBAdvTenantName.Text = g_AppSettings.MyobAdvCompanyName
        txtMyOBAdvBranchName.Text = g_AppSettings.MyobAdvBranchName

        txtExLabelAppPath.Text = g_AppSettings.MyobAdvExLabelPath
        txtExLabelDataPath.Text = g_AppSettings.MyobAdvExLabelDataPath
        txtExLabelContentLabelPath.Text = g_AppSettings.MyobAdvExLabelContentLabelPath
        txtExLabelDispatchLabelPath.Text = g_AppSettings.MyobAdvExLabelDispatchLabelPath
        txtExLabelStockLabelPath.Text = g_AppSettings.MyobAdvExLabelStockLabelPath

        chkEnablePrintingDispatchLabel.Checked = g_AppSettings.MyobAdvEnablePrintDispatchLabel

        ' The scanner list may still be empty at this point, so LoadScannerDeviceList sets this
        ' selection again after it fills the items.
        cboScanner.Text = g_AppSettings.MyobAdvScannerOPOSName
    End Sub

    ''' <summary>
    ''' Only copies control values into g_AppSettings, trimming the text fields; nothing is
    ''' persisted until the caller runs g_AppSettings.SaveSettings.
    ''' </summary>
    Public Sub SaveMyOBAdvSettings()
        g_AppSettings.MyobAdvWSEndpointURL = txtMyOBAdvWSEnpoint.Text.Trim()
        g_AppSettings.MyobAdvAPIUsername = txtMyOBAdvAPIUser.Text.Trim()
        g_AppSettings.MyobAdvAPIPass = txtMyOBAdvUserPass.Text.Trim()
        g_AppSettings.MyobAdvCompanyName = txtMyOBAdvTenantName.Text.Trim()
        g_AppSettings.MyobAdvBranchName = txtMyOBAdvBranchName.Text.Trim()

        g_AppSettings.MyobAdvExLabelPath = txtExLabelAppPath.Text.Trim()
        g_AppSettings.MyobAdvExLabelDataPath = txtExLabelDataPath.Text.Trim()
        g_AppSettings.MyobAdvExLabelContentLabelPath = txtExLabelContentLabelPath.Text.Trim()
        g_AppSettings.MyobAdvExLabelDispatchLabelPath = txtExLabelDispatchLabelPath.Text.Trim()
        g_AppSettings.MyobAdvExLabelStockLabelPath = txtExLabelStockLabelPath.Text.Trim()

        g_AppSettings.MyobAdvEnablePrintDispatchLabel = chkEnablePrintingDispatchLabel.Checked
        ' The scanner name is stored untrimmed, and choosing the "Disabled" item stores that word
        ' as the name.
        g_AppSettings.MyobAdvScannerOPOSName = cboScanner.Text

    End Sub

    Private Sub LoadScannerDeviceList()
        Dim explorer As New PosExplorer()

        ' Refresh rescans the installed POS devices, so pressing the refresh button picks up
        ' scanners added while the form is open.
        explorer.Refresh()


        cboScanner.Items.Clear()
        ' "Disabled" always comes first, ahead of the scanners' service object names.
        cboScanner.Items.Add("Disabled")
        For Each device As DeviceInfo In explorer.GetDevices(DeviceType.Scanner)
            cboScanner.Items.Add(device.ServiceObjectName)
        Next device

        ' In a drop-down list, Text only selects a matching item. A saved name that is not among
        ' the found devices is added to the list, so it stays selected and a later save keeps it.
        cboScanner.Text = g_AppSettings.MyobAdvScannerOPOSName
        If cboScanner.SelectedIndex < 0 AndAlso Not String.IsNullOrEmpty(g_AppSettings.MyobAdvScannerOPOSName) Then
            cboScanner.SelectedIndex = cboScanner.Items.Add(g_AppSettings.MyobAdvScannerOPOSName)
        End If

    End Sub

    ''' <summary>
    ''' Settings load before the device list so the list step can reselect the saved scanner; any
    ''' failure is shown in a message box and the form stays open.
    ''' </summary>
    Private Sub frmMyOBAdvAPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadMyOBAdvSettings()


            LoadScannerDeviceList()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim ultraToolbar As String = e.Tool.Key
            ' Only the "Save" tool key is handled; other tools do nothing.
            Select Case ultraToolbar
                Case "Save"


                    SaveMyOBAdvSettings()
                    g_AppSettings.SaveSettings()

                    MessageBox.Show("Save Successfully!", "Information")

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub btnMyOBAdvTestAPI_Click(sender As Object, e As EventArgs) Handles btnMyOBAdvTestAPI.Click
        Dim cSOAP As MyOBElsaNo.DefaultSoapClient = Nothing
        Try
            lblPleaseWait.Visible = True
            SaveMyOBAdvSettings()
            g_AppSettings.SaveSettings()

            ' AllowCookies lets cookies returned by Login be sent on Logout, the size limits allow
            ' replies up to 655360000 bytes, and Transport mode requires an https endpoint.
            Dim binding As New BasicHttpBinding()
            binding.AllowCookies = True
            binding.MaxReceivedMessageSize = 655360000
            binding.MaxBufferSize = 655360000
            binding.Security.Mode = BasicHttpSecurityMode.Transport
            ' An empty or malformed URL throws here, and the Catch below reports it.
            Dim cAddress As New EndpointAddress(g_AppSettings.MyobAdvWSEndpointURL)

            cSOAP = New MyOBElsaNo.DefaultSoapClient(binding, cAddress)


            ' A failed login throws, so the success message and Logout are skipped and the error
            ' is shown instead.
            cSOAP.Login(g_AppSettings.MyobAdvAPIUsername, g_AppSettings.MyobAdvAPIPass, g_AppSettings.MyobAdvCompanyName, g_AppSettings.MyobAdvBranchName, "")
            MessageBox.Show("Tested Sucessfully!")
            cSOAP.Logout()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        Finally
            ' Close can throw when the channel is faulted, for example after a failed call, so
            ' Abort then tears it down without raising.
            If cSOAP IsNot Nothing Then
                Try
                    cSOAP.Close()
                Catch
                    cSOAP.Abort()
                End Try
            End If
            ' Hidden in Finally so the wait label clears on success and failure alike.
            lblPleaseWait.Visible = False
        End Try
    End Sub

    Private Sub btnRefreshScanner_Click(sender As Object, e As EventArgs) Handles btnRefreshScanner.Click
        Try
            LoadScannerDeviceList()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five browse buttons, and sender picks which text box receives the
    ''' file; cancelling the dialog changes nothing, and the chosen path is only stored on Save or
    ''' on a connection test.
    ''' </summary>
    Private Sub btnExLabelAppPathBrowse_Click(sender As Object, e As EventArgs) Handles btnExLabelAppPathBrowse.Click, btnExLabelDataPathBrowse.Click, btnExLabelContentLabelPathBrowse.Click, btnExLabelDispatchLabelPathBrowse.Click, btnExLabelStockLabelPathBrowse.Click
        Dim filePath As String
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then


            filePath = OpenFileDialog1.FileName
            If sender Is btnExLabelAppPathBrowse Then
                txtExLabelAppPath.Text = filePath
            ElseIf sender Is btnExLabelDataPathBrowse Then
                txtExLabelDataPath.Text = filePath
            ElseIf sender Is btnExLabelContentLabelPathBrowse Then
                txtExLabelContentLabelPath.Text = filePath
            ElseIf sender Is btnExLabelDispatchLabelPathBrowse Then
                txtExLabelDispatchLabelPath.Text = filePath
            ElseIf sender Is btnExLabelStockLabelPathBrowse Then
                txtExLabelStockLabelPath.Text = filePath
            End If
        End If

    End Sub
End Class
