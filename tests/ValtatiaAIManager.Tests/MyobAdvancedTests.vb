Imports Valtatia.AI.Manager

''' <summary>
''' Starts the MYOB Advanced stand-in (stubs/MyobAdvanced) on 127.0.0.1 with a data file of its own,
''' and stops it when the tests are done. Its certificate must be trusted by Mono (trust-cert.sh).
''' </summary>
Public Class MyobAdvancedStandIn
    Implements IDisposable

    Public Const Port As Integer = 14361
    Public ReadOnly Url As String = "https://127.0.0.1:" & Port & "/entity/Manufacturing/18.100.001"
    Private ReadOnly m_process As Process
    Private ReadOnly m_strDataFile As String

    Public Sub New()
        Dim strRoot As String = AppContext.BaseDirectory
        Do Until File.Exists(Path.Combine(strRoot, "Valtatia.sln"))
            strRoot = Path.GetDirectoryName(strRoot.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        m_strDataFile = Path.Combine(Path.GetTempPath(), "myobadv-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(m_strDataFile,
            "<Records>" &
            "<ProductionOrder OrderType=""RO"" ProductionNbr=""AM000101"" InventoryID=""WIDGET-A"" QtytoProduce=""25"" Status=""Released""/>" &
            "<ProductionOrder OrderType=""RO"" ProductionNbr=""AM000102"" InventoryID=""WIDGET-B"" QtytoProduce=""4.5"" Status=""Planned""/>" &
            "<SaleOrder OrderType=""SO"" OrderNbr=""SO004711"" Status=""Open"" Date=""2026-12-01T00:00:00"" CustomerID=""C-ACME"" OrderTotal=""1250.40""/>" &
            "</Records>")
        Dim info As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --user admin --password s3cret --company Demo --branch WA --data ""{2}""",
            Path.Combine(strRoot, "stubs", "MyobAdvanced", "bin", "Debug", "net10.0", "MyobAdvanced.dll"), Port, m_strDataFile))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.RedirectStandardError = True
        m_process = Process.Start(info)
        Dim strLine As String = m_process.StandardOutput.ReadLine()
        If strLine Is Nothing OrElse Not strLine.StartsWith("listening") Then Throw New InvalidOperationException("MYOB Advanced stand-in did not start: " & strLine & m_process.StandardError.ReadToEnd())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_process.HasExited Then m_process.Kill()
        m_process.WaitForExit(5000)
        File.Delete(m_strDataFile)
    End Sub
End Class

' The MYOB Advanced tests share one stand-in, and run one at a time (they share POS_DEVICES_FILE and the settings file).
<CollectionDefinition("MYOB Advanced")>
Public Class MyobAdvancedCollection
    Implements ICollectionFixture(Of MyobAdvancedStandIn)
End Class

''' <summary>
''' Runs an action while a timer closes each message box it shows, and answers them as "caption: text".
''' </summary>
Friend Module MessageBoxes
    Friend Function Recorded(action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each frm As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
                        ' Mono's message box form keeps its text in this field.
                        Dim field = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If field IsNot Nothing Then
                            shown.Add(frm.Text & ": " & CStr(field.GetValue(frm)))
                            frm.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function
End Module

<Collection("MYOB Advanced")>
Public Class MyobAdvancedTests
    Implements IDisposable

    Private ReadOnly m_strSavedSettings As String

    Public Sub New(standIn As MyobAdvancedStandIn)
        ' Test API saves the settings file; keep the machine's own.
        m_strSavedSettings = If(File.Exists(clsSettings.SettingsFile), File.ReadAllText(clsSettings.SettingsFile), Nothing)
        g_AppSettings.MyobAdvWSEndpointURL = standIn.Url
        g_AppSettings.MyobAdvAPIUsername = "admin"
        g_AppSettings.MyobAdvAPIPass = "s3cret"
        g_AppSettings.MyobAdvCompanyName = "Demo"
        g_AppSettings.MyobAdvBranchName = "WA"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If m_strSavedSettings Is Nothing Then
            File.Delete(clsSettings.SettingsFile)
        Else
            File.WriteAllText(clsSettings.SettingsFile, m_strSavedSettings)
        End If
    End Sub

    <Fact>
    Public Sub TestApiLogsInAndOutAndShowsAWrongPassword()
        Using frm As New frmMyOBAdvAPI()
            frm.Show()
            Assert.Equal({": Tested Sucessfully!"}, Recorded(Sub() frm.btnMyOBAdvTestAPI.PerformClick()))
            frm.txtMyOBAdvUserPass.Text = "wrong"
            Dim shown = Recorded(Sub() frm.btnMyOBAdvTestAPI.PerformClick())
            Assert.Equal(1, shown.Count)
            Assert.StartsWith("Error: ", shown(0))
            Assert.Contains("Invalid credentials", shown(0))
            Assert.Equal("wrong", g_AppSettings.MyobAdvAPIPass)
        End Using
    End Sub

    <Fact>
    Public Sub ProductionOrdersFormListsTheOrders()
        Using frm As New frmMyOBAdvProdOrder()
            Assert.Empty(Recorded(Sub() frm.Show()))
            Dim t = DirectCast(frm.gvData.DataSource, DataTable)
            Assert.Equal({"AM000101", "AM000102"}, t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ProductionNbr"))))
            Assert.Equal(4.5D, CDec(t.Rows(1)("QtytoProduce")))
        End Using
    End Sub

    <Fact>
    Public Sub SaleOrdersFormListsTheOrders()
        Using frm As New frmMyOBAdvSaleOrder()
            Assert.Empty(Recorded(Sub() frm.Show()))
            Dim t = DirectCast(frm.gvData.DataSource, DataTable)
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal("SO004711", CStr(t.Rows(0)("OrderNbr")))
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

    Private ReadOnly m_strDir As String = Path.Combine(Path.GetTempPath(), "pos-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_strFeed As String
    Private ReadOnly m_strDevices As String

    Public Sub New()
        Directory.CreateDirectory(m_strDir)
        m_strFeed = Path.Combine(m_strDir, "scans.txt")
        m_strDevices = Path.Combine(m_strDir, "devices.txt")
        File.WriteAllText(m_strDevices, "Scanner|Test Scanner|" & m_strFeed & vbLf & "Scanner|Unplugged Scanner|" & Path.Combine(m_strDir, "gone", "scans.txt") & vbLf)
        Environment.SetEnvironmentVariable("POS_DEVICES_FILE", m_strDevices)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("POS_DEVICES_FILE", Nothing)
        Directory.Delete(m_strDir, True)
    End Sub

    <Fact>
    Public Sub RefreshScannerListsTheDeclaredScanners()
        Using frm As New frmMyOBAdvAPI()
            frm.Show()
            Assert.Equal({"Disabled", "Test Scanner", "Unplugged Scanner"}, frm.cboScanner.Items.Cast(Of String)())
            File.AppendAllText(m_strDevices, "Scanner|Counter Scanner|" & m_strFeed & vbLf)
            frm.btnRefreshScanner.PerformClick()
            Assert.Equal({"Disabled", "Test Scanner", "Unplugged Scanner", "Counter Scanner"}, frm.cboScanner.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ClaimsTheScannerAndRaisesCleanedBarcodes()
        Dim scanner As New clsScannerOPOS("Test Scanner")
        Dim scans As New System.Collections.Concurrent.BlockingCollection(Of String)
        AddHandler scanner.BarcodeScanned, Sub(strData) scans.Add(strData)
        Assert.Equal("", scanner.Load(1000))
        Assert.True(scanner.IsClaim())
        File.AppendAllText(m_strFeed, " " & ChrW(2) & "9300601234567" & ChrW(3) & " " & vbCrLf)
        Dim strBarcode As String = Nothing
        Assert.True(scans.TryTake(strBarcode, 5000))
        Assert.Equal("9300601234567", strBarcode)
        scanner.Unload()
        Assert.False(scanner.IsClaim())
    End Sub

    <Fact>
    Public Sub UnpluggedOrDisabledScannerIsReported()
        Assert.Equal("The scanner is not connected to the system or is not powered on.", New clsScannerOPOS("Unplugged Scanner").Load(100))
        Assert.Equal("No Scanner Detected", New clsScannerOPOS(" disabled ").Load(100))
    End Sub
End Class
