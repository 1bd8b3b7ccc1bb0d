Imports System.Data.SqlClient
Imports ACELibrary.SystemNotification
Imports System.Threading
Imports System.Data.Sql
Imports System.ComponentModel


Namespace SystemNotification

    ''' <summary>
    ''' Watches notification messages that are neither processed nor processing through a
    ''' SqlDependency, and raises MessageReceived once per new MessageID.
    ''' </summary>
    Public Class SystemNotifcationListener

        Public Event MessageReceived(ByVal mMessages As System.Xml.XmlDocument)
        Private mDataToWatch As DataSet = Nothing
        Private mCommand As SqlCommand = Nothing
        Private mConnection As SqlConnection = Nothing
        ''' <summary>
        ''' Query notifications need an explicit column list and a two-part table name, so keep the
        ''' dbo prefix and never use Select *. Marking a row Processed or Processing takes it out of
        ''' this result, which counts as a change.
        ''' </summary>
        Private mSQLToWatch As String = _
            "Select MessageID,SourceSystemObjectID,SystemObjectKey,EventType,[XML],Processed,Processing, Failed, ProcessedOn,ProcessedBy,Notes,CreatedOn,CreatedBy from dbo.SystemNotificationMessage where Processed = 0 and Processing = 0"

        Private mMessagePrimaryKeyName As String = "MessageID"
        ''' <summary>
        ''' Highest MessageID already raised. Starting at -1 lets every row of the first fill
        ''' through.
        ''' </summary>
        Private mLastMessageID As Integer = -1
        Private ReadOnly mSyncRoot As New Object()

        Private Sub RaiseEventOnUIThread(ByVal [theEvent] As [Delegate], ByVal args() As Object)

            For Each d As [Delegate] In theEvent.GetInvocationList()
                Dim syncer As ISynchronizeInvoke = _
                    CType(d.Target, ISynchronizeInvoke)
                If Not (syncer Is Nothing) AndAlso _
                    syncer.InvokeRequired Then
                    syncer.BeginInvoke(d, args)
                Else
                    d.DynamicInvoke(args)
                End If
            Next
        End Sub

        Private Delegate Sub MessageReceivedDelegate(ByVal mMessages As System.Xml.XmlDocument)

        ''' <summary>
        ''' Handlers run synchronously on the current thread. For the first fill that is the caller
        ''' of Start, and after that it is the SqlDependency callback thread.
        ''' </summary>
        Private Sub OnMessageReceived(ByVal mMessages As System.Xml.XmlDocument)
            Dim [temp] As New MessageReceivedDelegate(AddressOf RaiseMessageReceived)
            [temp].Invoke(mMessages)
        End Sub
        Private Sub RaiseMessageReceived(ByVal mMessages As System.Xml.XmlDocument)
            RaiseEvent MessageReceived(mMessages)
        End Sub

        ''' <summary>
        ''' Returns False for any failure. Only a SecurityException is handed back; for any other
        ''' error ReturnException stays Nothing.
        ''' </summary>
        Private Function CanRequestNotifications(ByRef ReturnException As System.Security.SecurityException) As Boolean
            ' In order to use the callback feature of the SqlDependency, the caller must have appropriate SqlClientPermission.
            ' This security check can either be done with a try/catch block around the inital calls to SqlDependency, or by 
            ' demanding the permission. A try/catch block is used here to illustrate proper behavior in downlevel clients.

            Try
                Dim permission As New System.Data.SqlClient.SqlClientPermission(System.Security.Permissions.PermissionState.Unrestricted)
                permission.Demand()

                Return True

            Catch e As System.Security.SecurityException
                ReturnException = e
                Return False
            Catch
                Return False
            End Try


        End Function
        Public Sub Start()

            Dim ex As System.Security.SecurityException = Nothing

            ' Restarting forgets what was already raised, so every pending message is raised
            ' again.
            mLastMessageID = -1

            If Not CanRequestNotifications(ex) Then
                Throw New Exception("Cannot start Notification Listener", ex)
            End If

            'Terminate the SqlDependency subscription thread in the 
            'AppDomain that the connection string has been used.
            'This must be called for every used connection string.
            SqlDependency.Stop(WelreRix.Base.Connection.ConnectionString)

            'Start the SqlDependency subscription thread. 
            'This must be called per AppDomain and per connection string.
            'The listener will start listening on a separate thread that will 
            'be used for executing callbacks to notify the application of changes.
            SqlDependency.Start(WelreRix.Base.Connection.ConnectionString)

            ' The connection, command and dataset are created once and reused by later Start
            ' calls.
            If mConnection Is Nothing Then
                mConnection = New SqlConnection(WelreRix.Base.Connection.ConnectionString)
            End If

            If mCommand Is Nothing Then
                mCommand = New SqlCommand(mSQLToWatch, mConnection)
            End If

            If mDataToWatch Is Nothing Then
                mDataToWatch = New DataSet("Messages")
            End If

            'Make the initial call to retrieve the data and start listening
            'for changes.
            GetData()
        End Sub

        Public Sub [Stop]()
            'Terminate the SqlDependency subscription thread in the 
            'AppDomain that the connection string has been used. 
            'This must be called for every used connection string.
            SqlDependency.Stop(WelreRix.Base.Connection.ConnectionString)

        End Sub

        ''' <summary>
        ''' This runs on the SqlDependency callback thread, so GetData and every MessageReceived
        ''' handler run there too.
        ''' </summary>
        Private Sub Dependency_OnChange(ByVal sender As Object, _
                    ByVal e As SqlNotificationEventArgs)
            'Removing the change event is important, or else multiple 
            'events will be raised.
            Dim dep As SqlDependency = CType(sender, SqlDependency)
            RemoveHandler dep.OnChange, _
                AddressOf Dependency_OnChange

            'Now that the query has changed, re-query and start 
            'listening for changes again.

            GetData()
        End Sub

        ''' <summary>
        ''' Every change clears and refills the whole watch set. The new dependency must be attached
        ''' before the fill, so that executing the command registers the subscription.
        ''' </summary>
        Private Sub GetData()
            SyncLock mSyncRoot

            'Clear previous data.
            mDataToWatch.Clear()

            'Remove the current notification request. 
            'Since only one notification will be raised for each request,
            'a new notification request must be registered every time.
            mCommand.Notification = Nothing

            'Create a dependency using the SqlCommand to watch.
            Dim sqlDependency As New SqlDependency(mCommand)

            'Add our event handler to know when the values have changed.
            AddHandler sqlDependency.OnChange, _
                AddressOf Dependency_OnChange

            Using adapter As New SqlDataAdapter(mCommand)
                adapter.Fill(mDataToWatch, "Messages")
            End Using

            NotifyMessages()
            End SyncLock
        End Sub

        Private Sub NotifyMessages()
            Dim DataToNotify As DataTable
            Dim MessageID As Integer
            Dim RowToNotify As DataRow
            ' With no rows, the mark is left unchanged, and Max below never runs on an empty
            ' table.
            If mDataToWatch.Tables(0).Rows.Count > 0 Then

                Dim Messages As New SystemNotificationMessage()
                DataToNotify = mDataToWatch.Tables(0).Clone

                For Each [row] As DataRow In mDataToWatch.Tables(0).Rows

                    MessageID = CInt([row](mMessagePrimaryKeyName))
                    ' Pending rows come back on every refill, so only IDs above the mark are
                    ' raised. Example: with a mark of 10 and rows 8, 11 and 12, rows 11 and 12 are
                    ' raised and the mark becomes 12.
                    If MessageID > mLastMessageID Then
                        RowToNotify = DataToNotify.NewRow
                        RowToNotify.ItemArray = [row].ItemArray
                        DataToNotify.Rows.Add(RowToNotify)
                    End If
                Next

                ' The mark is the highest MessageID currently pending, not only the highest among
                ' the rows just raised.
                mLastMessageID = CInt(mDataToWatch.Tables(0).Compute("Max(" & mMessagePrimaryKeyName & ")", Nothing))

                For Each [row] As DataRow In DataToNotify.Rows
                    MessageID = CInt([row](mMessagePrimaryKeyName))
                    Dim xmlMessages As New System.Xml.XmlDocument
                    ' Each message is reloaded by ID, so the event carries the full message XML
                    ' rather than the watched row.
                    xmlMessages = Messages.GetByID(MessageID)
                    Dim [temp] As New MessageReceivedDelegate(AddressOf OnMessageReceived)
                    [temp].Invoke(xmlMessages)
                Next
            End If
        End Sub
    End Class
End Namespace
