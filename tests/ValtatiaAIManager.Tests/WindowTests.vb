Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Valtatia.AI.Manager

''' <summary>
''' The window as the program starts it: My.Application's startup form, its left menu and status bar,
''' a menu item opening its form as a tab, and the configuration dialog's Save.
''' </summary>
<Collection("SQL Server stand-in")>
Public Class WindowTests

    ''' <summary>
    ''' Builds the main form the way the Visual Basic application framework does at startup, but
    ''' without running a message loop, so the test can show and dispose the form itself.
    ''' </summary>
    Friend Shared Function StartupForm() As frmMain
        Dim app As New Global.Valtatia.AI.Manager.My.MyApplication()
        ' OnCreateMainForm is protected, so it is invoked through reflection; it sets MainForm,
        ' which is read back on the next line.
        GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Return DirectCast(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), frmMain)
    End Function

    ' A left click on the item, as the user gives it.
    Friend Shared Sub ClickItem(ByVal bar As UltraExplorerBar, ByVal item As UltraExplorerBarItem)
        ' ElementOf is a non-public method of the bar. The rectangle of the UI element it returns
        ' is used to place the click at the item's centre. For example, X=0, Y=40, Width=200,
        ' Height=20 gives the point (100, 50).
        Dim rect As Drawing.Rectangle = CType(bar.GetType().GetMethod("ElementOf", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {item}), Infragistics.Win.UIElement).Rect
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, rect.X + rect.Width \ 2, rect.Y + rect.Height \ 2, 0)
        ' The down event is raised before the up event, through Control's protected handlers, so
        ' the bar sees one whole click over the item.
        For Each strHandler In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(strHandler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {e})
        Next
    End Sub

    Private Shared Sub ClickTool(ByVal frm As Form, ByVal strKey As String)
        ' Searches every nested control for one named "Ribbon" and clicks the item with that key
        ' on the first ToolStrip found; First throws if there is none.
        frm.Controls.Find("Ribbon", True).OfType(Of ToolStrip).First().Items(strKey).PerformClick()
    End Sub

    <Fact>
    Public Sub MenuFollowsSettingsAndOpensFormsAsTabs()
        ' These are globals that frmMain reads when it is built, so they are set before
        ' StartupForm; the menu groups' visibility follows them.
        g_AppSettings.INTFEnable = True
        g_AppSettings.INTFUseMYOB = True
        g_AppSettings.INTFUseBrivoRixNetSuite = False
        g_AppSettings.ValtatiaLogic = True
        Using frm As frmMain = StartupForm()
            frm.Show()
            Dim myob As UltraExplorerBarGroup = frm.uebLeftMenu.Groups("MYOB")
            Assert.True(myob.Visible)
            Assert.False(frm.uebLeftMenu.Groups("BrivoRix - NetSuite").Visible)
            ' Only the visible items of the MYOB group are compared, in their collection order.
            Assert.Equal({"Myob API", "Myob Invoices"}, myob.Items.Cast(Of UltraExplorerBarItem).Where(Function(i) i.Visible).Select(Function(i) i.Key).ToArray())
            Assert.StartsWith("Version: ", frm.tssVersion.Text)

            ClickItem(frm.uebLeftMenu, myob.Items("Myob API"))
            ' Single fails unless the click opened exactly one frmMyobAPI among the MDI children.
            Dim child As frmMyobAPI = frm.MdiChildren.OfType(Of frmMyobAPI).Single()
            Assert.True(child.Visible)
            child.Close()
        End Using
        g_AppSettings.ValtatiaLogic = False
    End Sub

    <Fact>
    Public Sub ConfigurationTestsTheConnectionAndSaveRebuildsTheStatusBar()
        ' Paired with PutBack below, which runs together with the restoring of both globals.
        Dim settingsFile As New SettingsFileKept()
        Dim settingsKept As clsSettings = g_AppSettings
        Dim strConnectionKept As String = g_strConnectionString
        ' Loaded from the file, so intInterval is the value stored there.
        g_AppSettings = clsSettings.LoadSettings()
        Dim intInterval As Integer = g_AppSettings.SyncServiceIntervalInSeconds
        Dim resultWithoutTimeout As DialogResult, intIntervalSaved As Integer
        ' The answerer's handler drives the configuration dialog. Its Texts holds the three
        ' message texts in the order asserted below.
        Using answerer As New DialogAnswerer(), frm As frmMain = StartupForm()
            answerer.OnDialog = Sub(dlg)
                                    Dim config As frmConfiguration = DirectCast(dlg, frmConfiguration)
                                    config.rdbUseSQLAuth.Checked = True
                                    config.txtServerName.Text = "127.0.0.1,14330"
                                    config.txtDatabase.Text = "Interface"
                                    config.txtUserName.Text = "sa"
                                    config.btnTestDBConnection.PerformClick()
                                    ' The second test uses a different database name, so the
                                    ' second message is a failure.
                                    config.txtDatabase.Text = "Elsewhere"
                                    config.btnTestDBConnection.PerformClick()
                                    config.txtServerName.Text = "127.0.0.1,14999"
                                    ' Without a timeout, Save And Close warns and neither closes nor saves.
                                    Dim strTimeout As String = config.txtConnectionTimeout.Text
                                    config.txtConnectionTimeout.Text = ""
                                    ' This always differs from the stored value for any
                                    ' non-negative interval. For example, 60 gives 61 and 1000
                                    ' gives 1.
                                    config.numSyncServiceInterval.Value = intInterval Mod 1000 + 1
                                    ClickTool(config, "Save And Close")
                                    resultWithoutTimeout = config.DialogResult
                                    ' Read from the file while the dialog is still open. If it
                                    ' equals intInterval, the refused save wrote nothing.
                                    intIntervalSaved = clsSettings.LoadSettings().SyncServiceIntervalInSeconds
                                    config.txtConnectionTimeout.Text = strTimeout
                                    ' With the timeout restored, this save should close the dialog
                                    ' and store the new server and database.
                                    ClickTool(config, "Save And Close")
                                End Sub
            frm.Show()
            ClickTool(frm, "Database")
            Assert.Equal(3, answerer.Texts.Count)
            Assert.Contains("Database Connection Successful!", answerer.Texts(0))
            Assert.Contains("Database Connection Failure!", answerer.Texts(1))
            Assert.Contains("Please enter Connection Timeout!", answerer.Texts(2))
            ' The status bar must show the values saved from the dialog, not the ones it started
            ' with.
            Assert.Equal("Server Name: 127.0.0.1,14999", frm.tssServerName.Text)
            Assert.Equal("Database: Elsewhere", frm.tssDBName.Text)
            Assert.Contains("Initial Catalog=Elsewhere", g_strConnectionString)
        End Using
        ' After the form is disposed, the file still holds the saved database name.
        Assert.Equal("Elsewhere", clsSettings.LoadSettings().SQLDBName)
        settingsFile.PutBack()
        g_AppSettings = settingsKept
        g_strConnectionString = strConnectionKept
        ' Checked once the settings are put back, so a failure leaves them as they were.
        Assert.NotEqual(DialogResult.OK, resultWithoutTimeout)
        ' Both results were captured inside the dialog handler and are only checked here.
        Assert.Equal(intInterval, intIntervalSaved)
    End Sub
End Class
