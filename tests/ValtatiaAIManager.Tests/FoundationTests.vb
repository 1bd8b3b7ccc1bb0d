Imports System.Data.SqlClient
Imports Valtatia.AI.Manager

''' <summary>
''' BuildConnectionString takes, in order, the integrated flag, server, database, timeout text, user
''' and password.
''' </summary>
Public Class ConnectionStringTests
    <Fact>
    Public Sub SqlAuthenticationCarriesUserPasswordAndTimeout()
        ' The server keeps its comma-separated port, and the timeout text 45 becomes 45 seconds.
        Dim builder As New SqlConnectionStringBuilder(clsMethods.BuildConnectionString(False, "127.0.0.1,14330", "Interface", "45", "sa", "pw"))
        Assert.Equal("127.0.0.1,14330", builder.DataSource)
        Assert.Equal("Interface", builder.InitialCatalog)
        Assert.False(builder.IntegratedSecurity)
        Assert.Equal("sa", builder.UserID)
        Assert.Equal("pw", builder.Password)
        Assert.Equal(45, builder.ConnectTimeout)
    End Sub

    <Fact>
    Public Sub WindowsAuthenticationLeavesOutTheUser()
        ' With integrated security the user is left out. The unparseable timeout text x ends as 15
        ' seconds, the builder's default.
        Dim builder As New SqlConnectionStringBuilder(clsMethods.BuildConnectionString(True, "srv", "Erp", "x", "sa", "pw"))
        Assert.True(builder.IntegratedSecurity)
        Assert.Equal("", builder.UserID)
        Assert.Equal(15, builder.ConnectTimeout)
    End Sub
End Class

Public Class ParseTests
    <Fact>
    Public Sub NumbersFallBackToZero()
        ' Surrounding spaces are accepted, while DBNull and non-numeric text give 0.
        Assert.Equal(7, clsMethods.ParseInteger(" 7 "))
        Assert.Equal(0, clsMethods.ParseInteger(DBNull.Value))
        Assert.Equal(0, clsMethods.ParseInteger("abc"))
        ' The second argument is the number of decimal places: 12.34567 to 4 places gives 12.3457,
        ' and -1 leaves the value unrounded.
        Assert.Equal(12.3457D, clsMethods.ParseDecimal("12.34567", 4))
        Assert.Equal(12.34567D, clsMethods.ParseDecimal(12.34567D, -1))
        Assert.Equal(0D, clsMethods.ParseDecimal(DBNull.Value, 3))
    End Sub

    <Fact>
    Public Sub DatesReadIsoTextAndFallBack()
        ' ISO text with a T separator parses, and anything else gives Date.MinValue.
        Assert.Equal(New Date(2024, 1, 31, 10, 5, 0), clsMethods.ParseDate("2024-01-31T10:05:00"))
        Assert.Equal(Date.MinValue, clsMethods.ParseDate("not a date"))
    End Sub

    <Fact>
    Public Sub EncodeEntryEscapesXml()
        ' Ampersand and angle brackets are replaced by their XML entities.
        Assert.Equal("A &amp; B &lt;Co&gt;", clsMethods.EncodeEntry("A & B <Co>"))
    End Sub
End Class

Public Class SettingsAndLoggingTests
    <Fact>
    Public Sub SettingsSaveAndLoadBack()
        ' A fresh folder under the temp path is used on each run, so SaveSettings must write into
        ' a folder that does not yet exist.
        Dim strPath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "settings.xml")
        Dim settings As New clsSettings With {.SQLServerName = "127.0.0.1,1433", .INTFUseBrivoRixNetSuite = True, .NSPageSize = 20}
        settings.SaveSettings(strPath)
        Dim loaded As clsSettings = clsSettings.LoadSettings(strPath)
        Assert.Equal("127.0.0.1,1433", loaded.SQLServerName)
        Assert.True(loaded.INTFUseBrivoRixNetSuite)
        Assert.Equal(20, loaded.NSPageSize)
        ' A missing file loads a settings object with an empty server name instead of throwing.
        Assert.Equal("", clsSettings.LoadSettings(strPath & ".missing").SQLServerName)
    End Sub

    <Fact>
    Public Sub LogLineIsAppended()
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Dim logger As New clsLogging(strFolder, "Test_Log")
        logger.WriteEvent("first", EventLogEntryType.Information)
        logger.WriteEvent("Title", "second", EventLogEntryType.Error)
        ' LogFile gives the path the logger writes to, and each WriteEvent call adds one line.
        Dim lines() As String = File.ReadAllLines(logger.LogFile)
        Assert.Equal(2, lines.Length)
        ' Each line ends with a tab, the entry type name, a tab and the message. A title is joined
        ' to the message as Title: message.
        Assert.EndsWith(vbTab & "Information" & vbTab & "first", lines(0))
        Assert.EndsWith(vbTab & "Error" & vbTab & "Title: second", lines(1))
    End Sub
End Class
