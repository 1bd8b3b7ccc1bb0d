Imports System.Data.SqlClient
Imports System.Diagnostics

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer, built with the solution) for a test on 127.0.0.1 with a
''' fresh data folder, creates the databases from their T-SQL scripts, and stops it again on Dispose.
''' </summary>
Public NotInheritable Class SqlServerStandIn
    Implements IDisposable

    Private ReadOnly m_prcServer As Process
    Public ReadOnly Property Port As Integer
    Public ReadOnly Property DataFolder As String

    ''' <summary>The interface database's script, as it ships with 001.</summary>
    Public Shared ReadOnly Property InterfaceSchema As String
        Get
            Return RepoPath("001_ValtatiaAIManager/src/Database/InterfaceDatabase.sql")
        End Get
    End Property

    ''' <summary>The ERP database's script, kept with the stand-in.</summary>
    Public Shared ReadOnly Property ErpSchema As String
        Get
            Return RepoPath("stubs/SqlServer/ErpDatabase.sql")
        End Get
    End Property

    ''' <summary>A path below the repository root (the folder holding Valtatia.sln).</summary>
    Public Shared Function RepoPath(ByVal strRelative As String) As String
        Dim diFolder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(diFolder.FullName, "Valtatia.sln"))
            diFolder = diFolder.Parent
        Loop
        Return Path.Combine(diFolder.FullName, strRelative)
    End Function

    ''' <summary>Starts the stand-in on the port; each schema is "DatabaseName=script path".</summary>
    Public Shared Function Start(ByVal intPort As Integer, ByVal ParamArray astrSchemas() As String) As SqlServerStandIn
        Return New SqlServerStandIn(intPort, astrSchemas)
    End Function

    Private Sub New(ByVal intPort As Integer, ByVal astrSchemas() As String)
        Port = intPort
        DataFolder = Path.Combine(Path.GetTempPath(), "sqlstandin-" & Guid.NewGuid().ToString("N"))
        Dim strDll As String = (From strConfig In {"Debug", "Release"}
                                Let strPath = RepoPath("stubs/SqlServer/bin/" & strConfig & "/net10.0/SqlServerStandIn.dll")
                                Where File.Exists(strPath)
                                Order By File.GetLastWriteTimeUtc(strPath) Descending
                                Select strPath).First()
        Dim strArgs As String = """" & strDll & """ " & intPort & " """ & DataFolder & """ --exit-with " & Process.GetCurrentProcess().Id
        For Each strSchema As String In astrSchemas
            strArgs &= " --schema """ & strSchema & """"
        Next
        Dim psi As New ProcessStartInfo("dotnet", strArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim sbOutput As New Text.StringBuilder()
        Dim mreListening As New Threading.ManualResetEvent(False)
        m_prcServer = New Process With {.StartInfo = psi}
        AddHandler m_prcServer.OutputDataReceived, Sub(sender, e)
                                                       If e.Data Is Nothing Then Return
                                                       SyncLock sbOutput
                                                           sbOutput.AppendLine(e.Data)
                                                       End SyncLock
                                                       If e.Data.Contains("listening") Then mreListening.Set()
                                                   End Sub
        AddHandler m_prcServer.ErrorDataReceived, Sub(sender, e)
                                                      SyncLock sbOutput
                                                          sbOutput.AppendLine(e.Data)
                                                      End SyncLock
                                                  End Sub
        m_prcServer.Start()
        m_prcServer.BeginOutputReadLine()
        m_prcServer.BeginErrorReadLine()
        ' It listens once the databases exist; a server that stops before (port taken, bad script) is reported.
        Dim dtUntil As Date = Date.UtcNow.AddSeconds(60)
        Do Until mreListening.WaitOne(100)
            If m_prcServer.HasExited OrElse Date.UtcNow > dtUntil Then
                Throw New InvalidOperationException("The SQL Server stand-in did not start on port " & intPort & ": " & sbOutput.ToString())
            End If
        Loop
    End Sub

    ''' <summary>A SQL authentication connection string, as the program's settings build it.</summary>
    Public Function ConnectionString(ByVal strDatabase As String) As String
        Return Valtatia.AI.Manager.clsMethods.BuildConnectionString(False, "127.0.0.1," & Port, strDatabase, "15", "sa", "StandIn1")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlConnection.ClearAllPools()
        If Not m_prcServer.HasExited Then
            m_prcServer.Kill()
            m_prcServer.WaitForExit(10000)
        End If
        m_prcServer.Dispose()
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

''' <summary>
''' One stand-in with the interface database ("Interface") and the ERP database ("Erp", with the ERP library
''' stand-in's tables) for every test class in the
''' "SQL Server stand-in" collection; the program's connection strings point at it. The collection's tests run
''' one after another, so they can share those global settings.
''' </summary>
Public NotInheritable Class SqlServerFixture
    Implements IDisposable

    Public ReadOnly Property Server As SqlServerStandIn = SqlServerStandIn.Start(14330,
        "Interface=" & SqlServerStandIn.InterfaceSchema, "Erp=" & SqlServerStandIn.ErpSchema,
        "Erp=" & SqlServerStandIn.RepoPath("stubs/ACELibrary/ErpTables.sql"))

    Public Sub New()
        Valtatia.AI.Manager.g_strConnectionString = Server.ConnectionString("Interface")
        Valtatia.AI.Manager.g_strConnectionStringBrivoRix = Server.ConnectionString("Erp")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class

<CollectionDefinition("SQL Server stand-in")>
Public NotInheritable Class SqlServerCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
