Imports System.IO

''' <summary>
''' Appends dated lines to a log file in a folder, one file a day
''' (for example Valtatia_AIService_Log_20240131.txt).
''' </summary>
Public Class clsLogging
    ''' <summary>
    ''' Folder for the log files. WriteEvent creates it on every write if it is missing.
    ''' </summary>
    Private ReadOnly m_strFolder As String
    Private ReadOnly m_strFileName As String
    ''' <summary>
    ''' The lock is Shared, so every clsLogging instance in the process writes one line at a time,
    ''' even to different files.
    ''' </summary>
    Private Shared ReadOnly m_objLock As New Object

    Public Sub New(ByVal strFolder As String, ByVal strFileName As String)
        m_strFolder = strFolder
        m_strFileName = strFileName
    End Sub

    Public ReadOnly Property LogFile() As String
        Get
            ' The file name is worked out on each call from the current date. A write after
            ' midnight therefore starts the next day's file without any reset.
            Return Path.Combine(m_strFolder, m_strFileName & "_" & Date.Now.ToString("yyyyMMdd") & ".txt")
        End Get
    End Property

    Public Sub WriteEvent(ByVal strMessage As String, ByVal entryType As EventLogEntryType)
        WriteEvent("", strMessage, entryType)
    End Sub

    Public Sub WriteEvent(ByVal strTitle As String, ByVal strMessage As String, ByVal entryType As EventLogEntryType)
        ' A line holds local time as yyyy-MM-dd HH:mm:ss, a tab, the entry type's name, a tab,
        ' then "title: message". An empty title leaves out the "title: " part.
        Dim strLine As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & entryType.ToString & vbTab & If(strTitle.Length > 0, strTitle & ": ", "") & strMessage
        SyncLock m_objLock
            ' CreateDirectory does nothing when the folder already exists, so it is cheap to call
            ' before each append.
            Directory.CreateDirectory(m_strFolder)
            File.AppendAllText(LogFile, strLine & Environment.NewLine)
        End SyncLock
    End Sub
End Class
