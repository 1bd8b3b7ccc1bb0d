' Connects the notification listener to the sync queue. The constructor sets the shared connection
' settings and creates the message store and cls3rdPartyInterface. Start creates a listener whose
' MessageReceived event drives m_Listener_MessageReceived. That handler claims each message row
' with MarkAsProcessing, passes it to ProcessObject, and marks it processed or failed based on the
' result. ActionSystemObject works in the other direction: it creates an integration object from a
' type name and calls Delete, Update or Insert on it, while Stop and Recycle tear down and restart
' the listener.
Imports WelreRix
Imports WelreRix.Integration
Imports System.Xml
Imports System.IO

Public Class clsBrivoRixInterface

    ''' <summary>
    ''' Declared WithEvents, so the Handles clause below attaches automatically whenever a listener
    ''' is assigned and detaches when the field is set to Nothing.
    ''' </summary>
    Private WithEvents m_Listener As SystemNotification.SystemNotifcationListener = Nothing
    Private m_3pi As cls3rdPartyInterface = Nothing
    Private m_snm As SystemNotification.SystemNotificationMessage = Nothing
    Private m_logger As clsLogging
    Public Event OnInserted(ByVal objectType As String, ByVal objectId As Integer, ByVal objectData As XmlDocument)

    Public Sub New(logger As clsLogging,
                   BrivoRixDatabase As String,
                   BrivoRixDatabaseServer As String,
                   BrivoRixIntegratedSecurity As Boolean,
                   BrivoRixSQLUserName As String,
                   BrivoRixSQLPassword As String,
                   BrivoRixConnectionTimeout As UInt32,
                   BrivoRixUserName As String)

        ' These settings live on WelreRix.Connection, not on this instance. A second
        ' instance would replace them for the first.
        WelreRix.Connection.DatabaseName = BrivoRixDatabase
        WelreRix.Connection.ServerName = BrivoRixDatabaseServer
        WelreRix.Connection.IntegratedSecurity = BrivoRixIntegratedSecurity
        WelreRix.Connection.SQLUserName = BrivoRixSQLUserName
        WelreRix.Connection.SQLPassword = BrivoRixSQLPassword
        WelreRix.Connection.ConnectionTimeOut = BrivoRixConnectionTimeout
        WelreRix.Connection.BrivoRixUserName = BrivoRixUserName

        ' One message store is created per instance and shared by every message the handler
        ' processes.
        m_snm = New SystemNotification.SystemNotificationMessage
        m_logger = logger
        m_3pi = New cls3rdPartyInterface(m_logger)
    End Sub

    ''' <summary>
    ''' If Start fails, m_Listener is left as Nothing and the error is only logged, so no messages
    ''' arrive until a later Start or Recycle succeeds.
    ''' </summary>
    Public Sub Start()
        Try
            m_Listener =
                New SystemNotification.SystemNotifcationListener
            m_Listener.Start()
        Catch ex As Exception
            m_Listener = Nothing
            m_logger.WriteEvent("Integration Start Exception: " & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub

    Public Sub [Stop]()
        Try
            ' The null check lets Stop run safely when Start never succeeded. Clearing the field
            ' afterwards also unhooks the event handler.
            If m_Listener IsNot Nothing Then m_Listener.[Stop]()
            m_Listener = Nothing
        Catch ex As Exception
            m_logger.WriteEvent("Integration Stop Exception: " & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stop logs its own errors rather than throwing, so a failed stop never prevents the new
    ''' listener from starting.
    ''' </summary>
    Public Sub Recycle()
        [Stop]()
        Start()
    End Sub

    Public Sub ActionSystemObject(objectType As String, ByVal objectData As XmlDocument, ByVal actionType As NotificationEventType, Optional objectId As Integer = 0)

        Try

            ' If the factory returns Nothing for an unrecognised type name, the method returns
            ' without acting or logging.
            Dim objBaseObject As WelreRix.Base.BaseIntegrationObject = WelreRix.Shared.Factory.Create(objectType)
            If objBaseObject Is Nothing Then
                Return
            End If
            ' Delete runs only with a positive objectId. A Delete with the default objectId of 0
            ' matches none of the branches, so no object method is called.
            If actionType = NotificationEventType.Delete AndAlso objectId > 0 Then
                objBaseObject.Delete(objectId)
            ElseIf actionType = NotificationEventType.Update Then
                objBaseObject.Update(objectData.OuterXml)
            ElseIf actionType = NotificationEventType.Insert Then
                objBaseObject.Insert(objectData.OuterXml)
            End If
            ' The detail text forms a past tense by appending "ed" and collapsing "ee". For
            ' example, Update becomes "Updateed" and then "Updated", while Insert becomes
            ' "Inserted".
            m_logger.WriteEvent(String.Format("Processed 3rd party: {0} {1} ID {2}", actionType, objectType, objectId),
                                String.Format("{0} ID {1} successfully ", objectType, objectId) & (actionType.ToString & "ed").Replace("ee", "e") & ".",
                                EventLogEntryType.Information)

        Catch ex As Exception
            m_logger.WriteEvent(String.Format("Exception processing new data: {0} {1} ID {2}", actionType, objectType, objectId) & ex.Message, EventLogEntryType.Error)
        End Try
    End Sub

    Private Sub m_Listener_MessageReceived(mMessages As XmlDocument) _
        Handles m_Listener.MessageReceived
        ' The whole notification document is read into a DataSet, and only the first table's rows
        ' are processed. Each row is one message, with EventType, SourceSystemObjectID,
        ' SystemObjectKey, MessageID and XML columns.
        Dim ds As New DataSet
        Dim stringReader As New StringReader(mMessages.InnerXml)
        Dim EventType As NotificationEventType = 0
        Dim SourceSystemObjectType As SystemObject = 0
        Dim MessageID As Integer = 0
        Dim SysObjKey As Integer = 0
        Dim Success As Boolean = True
        Dim strErrorMessage As String = String.Empty
        Dim name As String = String.Empty
        Dim dataDoc As XmlDocument = Nothing
        ds.ReadXml(stringReader, XmlReadMode.Auto)
        stringReader.Close()
        If ds.Tables.Count > 0 Then
            For Each row As DataRow In ds.Tables(0).Rows
                ' The name, the success flag and the error text are reset for every row, so values
                ' from the previous message cannot leak into this row's log text or result.
                name = String.Empty
                Try
                    Success = True
                    strErrorMessage = String.Empty
                    EventType = clsMethods.ParseInteger(row("EventType"))
                    SourceSystemObjectType = clsMethods.ParseInteger(row("SourceSystemObjectID"))
                    SysObjKey = clsMethods.ParseInteger(row("SystemObjectKey"))
                    ' MessageID is parsed before the XML is loaded, so a row whose XML column
                    ' fails to load can still be marked as failed in the catch block.
                    MessageID = clsMethods.ParseInteger(row("MessageID"))
                    dataDoc = New XmlDocument
                    dataDoc.LoadXml(CStr(row("XML")))
                    Dim xNodes As XmlNodeList = dataDoc.SelectNodes("//Name")
                    ' Name and Description are combined with a separator only when both are
                    ' non-empty. For example, "ABC" and "Widget" give "ABC / Widget", while an
                    ' empty Name gives just "Widget".
                    If xNodes.Count > 0 Then name = xNodes(0).InnerText.Trim
                    xNodes = dataDoc.SelectNodes("//Description")
                    If xNodes.Count > 0 Then
                        If Not String.IsNullOrEmpty(name) AndAlso Not String.IsNullOrEmpty(xNodes(0).InnerText.Trim) Then
                            name &= " / "
                        End If
                        name &= xNodes(0).InnerText.Trim
                    End If
                    ' A row is processed only when MarkAsProcessing returns True. Otherwise the
                    ' row is skipped with no log entry and no status change.
                    If m_snm.MarkAsProcessing(MessageID) Then
                        Success = m_3pi.ProcessObject(EventType, SourceSystemObjectType, dataDoc, strErrorMessage)
                        If Success Then
                            m_snm.MarkAsProcessed(MessageID)
                            m_logger.WriteEvent("Exported: " & EventType.ToString() & " " & SourceSystemObjectType.ToString() & " ID " & SysObjKey.ToString() &
                                                " " & SourceSystemObjectType.ToString() & " ID  " & SysObjKey.ToString() & " (" & name & ").",
                                                EventLogEntryType.Information)
                        ElseIf strErrorMessage.Trim.Length > 0 Then
                            ' A False result with an error message means the database write threw,
                            ' so the message is marked failed with that text.
                            m_snm.MarkAsFailed(MessageID, strErrorMessage)
                            m_logger.WriteEvent("Exported Failed: " & EventType.ToString() & " " & SourceSystemObjectType.ToString() &
                                                " ID " & SysObjKey.ToString() & ". Failed to " & EventType.ToString() & " " & SourceSystemObjectType.ToString() &
                                                " ID  " & SysObjKey.ToString() & " (" & name & ") - " & strErrorMessage & ".", EventLogEntryType.Warning)
                        Else
                            ' A False result with no message means ProcessObject chose not to
                            ' queue the object. Such messages are still closed as processed,
                            ' without a warning.
                            m_snm.MarkAsProcessed(MessageID)
                        End If
                    End If
                Catch ex As Exception
                    Dim exMessage As String = ex.Message
                    m_logger.WriteEvent("Exception: " & EventType.ToString() &
                                        " " & SourceSystemObjectType.ToString() & " ID " & SysObjKey.ToString() & " - " & ex.Message,
                                        EventLogEntryType.Error)
                    Try
                        ' Only a positive MessageID is marked as failed; otherwise the exception
                        ' is just logged.
                        If MessageID > 0 Then
                            m_snm.MarkAsFailed(MessageID, exMessage & " - see log for details.")
                        End If
                    Catch ex2 As Exception
                        m_logger.WriteEvent("Exception: " & EventType.ToString() &
                                " " & SourceSystemObjectType.ToString() & " ID " & SysObjKey.ToString() & " - " & ex2.Message,
                                EventLogEntryType.Error)
                    End Try
                End Try

            Next

        End If
    End Sub

End Class
