Imports System.ServiceModel
Imports System.Threading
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
        m_process = Process.Start(info)
        Dim strLine As String = m_process.StandardOutput.ReadLine()
        If strLine Is Nothing OrElse Not strLine.StartsWith("listening") Then Throw New InvalidOperationException("MYOB Advanced stand-in did not start: " & strLine)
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

<Collection("MYOB Advanced")>
Public Class MyobAdvancedTests

    Private ReadOnly m_standIn As MyobAdvancedStandIn

    Public Sub New(standIn As MyobAdvancedStandIn)
        m_standIn = standIn
    End Sub

    Private Function NewClient() As MyOBElsaNo.DefaultSoapClient
        Dim binding As New BasicHttpBinding()
        binding.AllowCookies = True
        binding.Security.Mode = BasicHttpSecurityMode.Transport
        Return New MyOBElsaNo.DefaultSoapClient(binding, New EndpointAddress(m_standIn.Url))
    End Function

    <Fact>
    Public Sub ClientLogsInListsAndLogsOut()
        Dim client = NewClient()
        client.Login("admin", "s3cret", "Demo", "WA", "")
        Dim orders = client.GetList(New MyOBElsaNo.ProductionOrder())
        Assert.Equal(2, orders.Length)
        Dim po = DirectCast(orders(1), MyOBElsaNo.ProductionOrder)
        Assert.Equal("AM000102", po.ProductionNbr.Value)
        Assert.Equal(4.5D, po.QtytoProduce.Value)
        Dim sales = client.GetList(New MyOBElsaNo.SaleOrder())
        Assert.Equal("SO004711", DirectCast(sales(0), MyOBElsaNo.SaleOrder).OrderNbr.Value)
        client.Logout()
        Assert.Throws(Of FaultException)(Sub() client.GetList(New MyOBElsaNo.ProductionOrder()))
    End Sub

    <Fact>
    Public Sub WrongPasswordFaults()
        Dim ex = Assert.Throws(Of FaultException)(Sub() NewClient().Login("admin", "wrong", "Demo", "WA", ""))
        Assert.Contains("Invalid credentials", ex.Message)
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

    Public Sub New()
        Directory.CreateDirectory(m_strDir)
        m_strFeed = Path.Combine(m_strDir, "scans.txt")
        Dim strDevices As String = Path.Combine(m_strDir, "devices.txt")
        File.WriteAllLines(strDevices, {"Scanner|Test Scanner|" & m_strFeed, "Scanner|Unplugged Scanner|" & Path.Combine(m_strDir, "gone", "scans.txt")})
        Environment.SetEnvironmentVariable("POS_DEVICES_FILE", strDevices)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("POS_DEVICES_FILE", Nothing)
        Directory.Delete(m_strDir, True)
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
