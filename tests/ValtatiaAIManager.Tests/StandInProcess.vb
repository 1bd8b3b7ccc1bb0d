''' <summary>
''' A stand-in from stubs/ (built with the solution, stubs/NAME/bin/Debug/net10.0/NAME.dll) run as its own
''' process for the tests: started with its arguments, ready once it has printed its first line, killed on Dispose.
''' </summary>
Public Class StandInProcess
    Implements IDisposable

    Public ReadOnly FirstLine As String
    Private ReadOnly m_process As Process

    Public Sub New(strName As String, strArgs As String)
        Dim info As New ProcessStartInfo("dotnet", """" & SqlServerStandIn.RepoPath("stubs/" & strName & "/bin/Debug/net10.0/" & strName & ".dll") & """ " & strArgs)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        m_process = Process.Start(info)
        FirstLine = m_process.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not m_process.HasExited Then m_process.Kill()
        m_process.WaitForExit(5000)
        m_process.Dispose()
    End Sub
End Class
