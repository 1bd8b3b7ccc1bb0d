Imports Valtatia.AI.Manager

''' <summary>
''' Starts the MYOB Advanced stand-in (stubs/MyobAdvanced) on 127.0.0.1 with a data file of its own,
''' and stops it when the tests are done. Its certificate must be trusted by Mono (trust-cert.sh).
''' </summary>
Public Class MyobAdvancedStandIn
    Implements IDisposable

    ''' <summary>
    ''' Fixed port that the process is started on. Url below is built from it, so changing it moves
    ''' both.
    ''' </summary>
    Public Const Port As Integer = 14361
    ''' <summary>
    ''' Instance field, read through the shared fixture object. The MyobAdvancedTests constructor
    ''' copies it into g_AppSettings as the web-service endpoint.
    ''' </summary>
    Public ReadOnly Url As String = "https://127.0.0.1:" & Port & "/entity/Manufacturing/18.100.001"
    Private ReadOnly m_standIn As StandInProcess
    Private ReadOnly m_strDataFile As String

    Public Sub New()
        ' A fresh GUID in the temp file name gives each fixture its own data file, so separate
        ' runs never write over one another. Dispose deletes it.
        m_strDataFile = Path.Combine(Path.GetTempPath(), "myobadv-" & Guid.NewGuid().ToString("N") & ".xml")
        ' The records the tests read back: two production orders and one sale order. The second
        ' production order has a fractional quantity, which the production-order test checks as
        ' 4.5.
        File.WriteAllText(m_strDataFile,
            "<Records>" &
            "<ProductionOrder OrderType=""RO"" ProductionNbr=""AM000101"" InventoryID=""WIDGET-A"" QtytoProduce=""25"" Status=""Released""/>" &
            "<ProductionOrder OrderType=""RO"" ProductionNbr=""AM000102"" InventoryID=""WIDGET-B"" QtytoProduce=""4.5"" Status=""Planned""/>" &
            "<SaleOrder OrderType=""SO"" OrderNbr=""SO004711"" Status=""Open"" Date=""2026-12-01T00:00:00"" CustomerID=""C-ACME"" OrderTotal=""1250.40""/>" &
            "</Records>")
        ' The user, password, company and branch given to the process are the same values the
        ' MyobAdvancedTests constructor puts into g_AppSettings. If they differ, the successful
        ' test-API login would fail.
        m_standIn = New StandInProcess("MyobAdvanced", String.Format("--port {0} --user admin --password s3cret --company Demo --branch WA --data ""{1}""", Port, m_strDataFile))
        ' The process's first output line is taken as its readiness signal. No line, or one not
        ' starting with "listening", fails the fixture, so no test runs against a server that
        ' never came up.
        If m_standIn.FirstLine Is Nothing OrElse Not m_standIn.FirstLine.StartsWith("listening") Then Throw New InvalidOperationException("MYOB Advanced stand-in did not start: " & m_standIn.FirstLine)
    End Sub

    ''' <summary>
    ''' Runs once, after every test in the collection, because the fixture is shared through
    ''' ICollectionFixture. It stops the process, then removes the data file written in the
    ''' constructor.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        m_standIn.Dispose()
        File.Delete(m_strDataFile)
    End Sub
End Class

' The MYOB Advanced tests share one stand-in, and run one at a time (they share POS_DEVICES_FILE and the settings file).
<CollectionDefinition("MYOB Advanced")>
Public Class MyobAdvancedCollection
    Implements ICollectionFixture(Of MyobAdvancedStandIn)
End Class

<Collection("MYOB Advanced")>
Public Class MyobAdvancedTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this is created before every test body.
    ''' Dispose calls PutBack on it afterwards.
    ''' </summary>
    Private ReadOnly m_settingsFile As New SettingsFileKept()

    ''' <summary>
    ''' Runs before each test. It points the global settings at the fixture's Url with the
    ''' credentials the process was started with, which undoes any change an earlier test made.
    ''' </summary>
    Public Sub New(standIn As MyobAdvancedStandIn)
        g_AppSettings.MyobAdvWSEndpointURL = standIn.Url
        g_AppSettings.MyobAdvAPIUsername = "admin"
        g_AppSettings.MyobAdvAPIPass = "s3cret"
        g_AppSettings.MyobAdvCompanyName = "Demo"
        g_AppSettings.MyobAdvBranchName = "WA"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Test API saves the settings file; the machine's own goes back.
        m_settingsFile.PutBack()
    End Sub

    <Fact>
    Public Sub TestApiLogsInAndOutAndShowsAWrongPassword()
        ' Showing the form runs its load code, so the click below behaves as it would for a user.
        Using frm As New frmMyOBAdvAPI()
            frm.Show()
            ' A new answerer per click means Assert.Single sees only the message produced by that
            ' click.
            Using answerer As New DialogAnswerer()
                frm.btnMyOBAdvTestAPI.PerformClick()
                ' DialogAnswerer joins the box's strings with "|", so only the start of the joined
                ' text is checked.
                Assert.StartsWith("Tested Sucessfully!|", Assert.Single(answerer.Texts))
            End Using
            ' The wrong password is only typed into the box, not saved, so the test click must
            ' read it from the screen.
            frm.txtMyOBAdvUserPass.Text = "wrong"
            Using answerer As New DialogAnswerer()
                frm.btnMyOBAdvTestAPI.PerformClick()
                Assert.StartsWith("PX.Data.PXException: Invalid credentials", Assert.Single(answerer.Texts))
            End Using
            ' The test click copies the on-screen password into g_AppSettings, even though the
            ' login failed.
            Assert.Equal("wrong", g_AppSettings.MyobAdvAPIPass)
        End Using
    End Sub

    <Fact>
    Public Sub SaveKeepsWhatIsOnScreen()
        ' The saved scanner is not plugged in now, and saving keeps it.
        Dim strScannerKept As String = g_AppSettings.MyobAdvScannerOPOSName
        ' The old value is kept above and put back at the end, so the global setting does not
        ' carry into later tests.
        g_AppSettings.MyobAdvScannerOPOSName = "Counter Scanner"
        Using answerer As New DialogAnswerer(), frm As New frmMyOBAdvAPI()
            frm.Show()
            ' The padding spaces check that Save trims the branch: " NT " is stored as "NT".
            frm.txtMyOBAdvBranchName.Text = " NT "
            ' Save is a ribbon ToolStrip item found by its key, the same lookup ClickTool
            ' performs.
            frm.Controls.Find("Ribbon", True).OfType(Of System.Windows.Forms.ToolStrip)().First().Items("Save").PerformClick()
            Assert.StartsWith("Save Successfully!|", Assert.Single(answerer.Texts))
            ' Reads back from the settings file on disk, not from g_AppSettings, which proves Save
            ' wrote it. Dispose then restores the file.
            Assert.Equal("NT", clsSettings.LoadSettings(clsSettings.SettingsFile).MyobAdvBranchName)
            Assert.Equal("Counter Scanner", clsSettings.LoadSettings(clsSettings.SettingsFile).MyobAdvScannerOPOSName)
        End Using
        g_AppSettings.MyobAdvScannerOPOSName = strScannerKept
    End Sub

    <Fact>
    Public Sub ProductionOrdersOpenFromTheMenuAndListTheOrders()
        ' The whole settings object is swapped out so that the main window sees only the MYOB
        ' Advanced interface enabled. The kept object is put back at the end.
        Dim settingsKept As clsSettings = g_AppSettings
        g_AppSettings = New clsSettings With {.INTFEnable = True, .INTFUseMYOB = False, .INTFUseMYOBAdv = True, .INTFUseBrivoRixNetSuite = False, .INTFUseKounta = False,
            .MyobAdvWSEndpointURL = settingsKept.MyobAdvWSEndpointURL, .MyobAdvAPIUsername = "admin", .MyobAdvAPIPass = "s3cret", .MyobAdvCompanyName = "Demo", .MyobAdvBranchName = "WA"}
        Using answerer As New DialogAnswerer(), frm As frmMain = WindowTests.StartupForm()
            frm.Show()
            WindowTests.ClickItem(frm.uebLeftMenu, frm.uebLeftMenu.Groups("MYOB ADVANCED").Items("MyOBAdv Production Orders"))
            ' Single fails if the menu click opened no production-order child or more than one.
            Dim child As frmMyOBAdvProdOrder = frm.MdiChildren.OfType(Of frmMyOBAdvProdOrder).Single()
            ' No message box appeared, so loading the orders showed no error to the user.
            Assert.Empty(answerer.Texts)
            Dim t = DirectCast(child.gvData.DataSource, DataTable)
            ' Both production orders come back in the order they appear in the data file.
            Assert.Equal({"AM000101", "AM000102"}, t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ProductionNbr"))))
            ' The second row's quantity of 4.5 must survive as a decimal, not be rounded to a
            ' whole number.
            Assert.Equal(4.5D, CDec(t.Rows(1)("QtytoProduce")))
            child.Close()
        End Using
        g_AppSettings = settingsKept
    End Sub

    <Fact>
    Public Sub SaleOrdersFormListsTheOrders()
        ' The sale-order form fills its grid while being shown, using the settings set in the
        ' constructor; no menu click is involved.
        Using answerer As New DialogAnswerer(), frm As New frmMyOBAdvSaleOrder()
            frm.Show()
            Assert.Empty(answerer.Texts)
            Dim t = DirectCast(frm.gvData.DataSource, DataTable)
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal("SO004711", CStr(t.Rows(0)("OrderNbr")))
            ' The order's date must come back as a Date value equal to the one in the data file,
            ' not as text.
            Assert.Equal(New Date(2026, 12, 1), CDate(t.Rows(0)("Date")))
        End Using
    End Sub
End Class

''' <summary>
''' Declares scanners to the POS for .NET stand-in (stubs/PointOfService) through POS_DEVICES_FILE:
''' one with a feed file that scans are appended to, and one whose feed folder does not exist.
''' </summary>
<Collection("MYOB Advanced")>
Public Class ScannerTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own temp folder. Because xUnit builds one instance per test, every
    ''' test has a fresh device file and feed.
    ''' </summary>
    Private ReadOnly m_strDir As String = Path.Combine(Path.GetTempPath(), "pos-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_strFeed As String
    Private ReadOnly m_strDevices As String

    Public Sub New()
        Directory.CreateDirectory(m_strDir)
        m_strFeed = Path.Combine(m_strDir, "scans.txt")
        m_strDevices = Path.Combine(m_strDir, "devices.txt")
        ' Each line holds a kind, a name and a feed path separated by "|". The second scanner's
        ' feed lies inside a "gone" folder that is never created.
        File.WriteAllText(m_strDevices, "Scanner|Test Scanner|" & m_strFeed & vbLf & "Scanner|Unplugged Scanner|" & Path.Combine(m_strDir, "gone", "scans.txt") & vbLf)
        ' This environment variable is process-wide, which is why these tests share the MYOB
        ' Advanced collection and never run alongside MyobAdvancedTests.
        Environment.SetEnvironmentVariable("POS_DEVICES_FILE", m_strDevices)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The variable is cleared before the folder is deleted, so nothing later finds a device
        ' file that no longer exists.
        Environment.SetEnvironmentVariable("POS_DEVICES_FILE", Nothing)
        Directory.Delete(m_strDir, True)
    End Sub

    <Fact>
    Public Sub RefreshScannerListsTheDeclaredScanners()
        Using frm As New frmMyOBAdvAPI()
            frm.Show()
            ' "Disabled" comes first, followed by the declared scanners in file order.
            Assert.Equal({"Disabled", "Test Scanner", "Unplugged Scanner"}, frm.cboScanner.Items.Cast(Of String)())
            ' A third scanner is declared while the form is open. The list only shows it after the
            ' refresh click.
            File.AppendAllText(m_strDevices, "Scanner|Counter Scanner|" & m_strFeed & vbLf)
            frm.btnRefreshScanner.PerformClick()
            Assert.Equal({"Disabled", "Test Scanner", "Unplugged Scanner", "Counter Scanner"}, frm.cboScanner.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ClaimsTheScannerAndRaisesCleanedBarcodes()
        ' Test Scanner reads m_strFeed, so each line appended to that file becomes a scan.
        Dim scanner As New clsScannerOPOS("Test Scanner")
        ' BarcodeScanned may be raised on another thread. The blocking collection lets TryTake
        ' wait for it.
        Dim scans As New System.Collections.Concurrent.BlockingCollection(Of String)
        AddHandler scanner.BarcodeScanned, Sub(strData) scans.Add(strData)
        ' Load gives an empty string on success and a message otherwise, as the next test shows.
        Assert.Equal("", scanner.Load(1000))
        Assert.True(scanner.IsClaim())
        ' The digits are wrapped in spaces, STX and ETX control characters and a CRLF ending. The
        ' assertion below shows all of these are stripped before the event is raised.
        File.AppendAllText(m_strFeed, " " & ChrW(2) & "9300601234567" & ChrW(3) & " " & vbCrLf)
        Dim strBarcode As String = Nothing
        ' Waits up to 5000 ms for the handler to fire; False means no scan arrived.
        Assert.True(scans.TryTake(strBarcode, 5000))
        Assert.Equal("9300601234567", strBarcode)
        ' Unload releases the claim that Load took, so IsClaim returns to False.
        scanner.Unload()
        Assert.False(scanner.IsClaim())
    End Sub

    <Fact>
    Public Sub UnpluggedOrDisabledScannerIsReported()
        ' A declared scanner whose feed folder is missing gets the not-connected message.
        Assert.Equal("The scanner is not connected to the system or is not powered on.", New clsScannerOPOS("Unplugged Scanner").Load(100))
        ' A padded, lower-case "disabled" gets the no-scanner message, not the not-connected one.
        Assert.Equal("No Scanner Detected", New clsScannerOPOS(" disabled ").Load(100))
    End Sub
End Class
