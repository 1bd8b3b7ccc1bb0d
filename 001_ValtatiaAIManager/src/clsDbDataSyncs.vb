' Writes one row into the SQL Server table DataSyncs through five Insert overloads that build the
' same 13-column parameterized INSERT and differ only in who supplies the ID and who owns the
' connection. The first two open and close their own connection from g_strConnectionString. The
' next two run on a connection the caller has already opened. The last also enlists the caller's
' SqlTransaction. The three functions create a new GUID on the client and return it once the
' insert succeeds, and the two subs store a caller-supplied ID instead. In every overload,
' arguments with no value become DBNull, and failures other than ThreadAbortException are rethrown
' wrapped in an ApplicationException that keeps the original as InnerException.
Partial Friend NotInheritable Class clsDbDataSyncs

#Region " Data Insert Code "

    ''' <summary>
    ''' Inserts a record into the "DataSyncs" table.
    ''' </summary>
    ''' <param name="intInterfaceID">The record's "InterfaceID" value.</param>
    ''' <param name="intObjectEventType">The record's "ObjectEventType" value.</param>
    ''' <param name="intObjectDataType">The record's "ObjectDataType" value.</param>
    ''' <param name="strObjectDataKey">The record's "ObjectDataKey" value.</param>
    ''' <param name="strXmlData">The record's "XmlData" value.</param>
    ''' <param name="intNoOfFailed">The record's "NoOfFailed" value.</param>
    ''' <param name="blnIsFailed">The record's "IsFailed" value.</param>
    ''' <param name="blnIsProcessed">The record's "IsProcessed" value.</param>
    ''' <param name="dtDateCreated">The record's "DateCreated" value.</param>
    ''' <param name="dtDateFailed">The record's "DateFailed" value.</param>
    ''' <param name="dtDateProcessed">The record's "DateProcessed" value.</param>
    ''' <param name="strSyncedRefID">The record's "SyncedRefID" value.</param>
    ''' <returns>A GUID value.</returns>
    Friend Shared Function Insert( _
     ByVal intInterfaceID As System.Nullable(Of Integer), _
     ByVal intObjectEventType As System.Nullable(Of Integer), _
     ByVal intObjectDataType As System.Nullable(Of Integer), _
     ByVal strObjectDataKey As System.String, _
     ByVal strXmlData As System.String, _
     ByVal intNoOfFailed As System.Nullable(Of Integer), _
     ByVal blnIsFailed As System.Nullable(Of Boolean), _
     ByVal blnIsProcessed As System.Nullable(Of Boolean), _
     ByVal dtDateCreated As System.Nullable(Of Date), _
     ByVal dtDateFailed As System.Nullable(Of Date), _
     ByVal dtDateProcessed As System.Nullable(Of Date), _
     ByVal strSyncedRefID As System.String) As System.Guid
        ' Everything, including opening the connection, runs inside this Try so any failure
        ' reaches the two handlers at the end; the caller gets either the new ID or an exception,
        ' never a half-finished result.
        Try
            ' The statement lists all 13 columns and binds each one to a named placeholder.
            ' SqlClient matches placeholders to the parameters added below by name, so the order
            ' of the Add calls does not matter. Each placeholder must still have an identically
            ' named parameter, or the server rejects the batch because a scalar variable is not
            ' declared.
            Const strSQL As String = "INSERT INTO [DataSyncs] " & _
             "([ID], " & _
             "[InterfaceID], " & _
             "[ObjectEventType], " & _
             "[ObjectDataType], " & _
             "[ObjectDataKey], " & _
             "[XmlData], " & _
             "[NoOfFailed], " & _
             "[IsFailed], " & _
             "[IsProcessed], " & _
             "[DateCreated], " & _
             "[DateFailed], " & _
             "[DateProcessed], " & _
             "[SyncedRefID]) " & _
             "VALUES " & _
             "(@ID, " & _
             "@InterfaceID, " & _
             "@ObjectEventType, " & _
             "@ObjectDataType, " & _
             "@ObjectDataKey, " & _
             "@XmlData, " & _
             "@NoOfFailed, " & _
             "@IsFailed, " & _
             "@IsProcessed, " & _
             "@DateCreated, " & _
             "@DateFailed, " & _
             "@DateProcessed, " & _
             "@SyncedRefID)"

            ' The key is generated on the client before anything is sent, so the caller learns the
            ' row's ID without a read-back query; if the insert fails this value is simply
            ' discarded.
            Dim guidID As System.Guid = System.Guid.NewGuid
            ' The connection lives only for this call; the Using disposes it even when Open or the
            ' insert throws.
            Using scConnection As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection( _
             g_strConnectionString)
                ' Opened inside the Using so a failed Open, such as an unreachable server, still
                ' disposes the object, and the error is wrapped by the handler below like any
                ' other.
                scConnection.Open()
                ' No transaction is attached, so the insert is committed on its own as soon as
                ' ExecuteNonQuery returns, independently of any other work the caller is doing.
                Using scCommand As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand( _
                 strSQL, scConnection)

                    ' ID parameter.
                    scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = guidID

                    ' InterfaceID parameter.
                    If intInterfaceID.HasValue = False Then
                        ' DBNull.Value is needed here because SqlClient treats a parameter whose
                        ' Value is Nothing as not supplied at all and fails the command, rather
                        ' than sending NULL.
                        scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        ' A Nullable that holds a value boxes to its underlying Integer, so
                        ' intInterfaceID = 7 reaches the server as the int 7, not as a Nullable
                        ' wrapper.
                        scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = intInterfaceID
                    End If

                    ' ObjectEventType parameter.
                    If intObjectEventType.HasValue = False Then
                        ' Sending an explicit NULL means any default defined on the column is not
                        ' applied; an omitted ObjectEventType is stored as NULL, not 0.
                        scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = intObjectEventType
                    End If

                    ' ObjectDataType parameter.
                    If intObjectDataType.HasValue = False Then
                        scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        ' For example, intObjectDataType = 3 is sent as the int 3 with no range
                        ' check beyond what the column itself enforces.
                        scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = intObjectDataType
                    End If

                    ' ObjectDataKey parameter.
                    If strObjectDataKey Is Nothing Then
                        ' Strings are tested with Is Nothing rather than HasValue; only a Nothing
                        ' reference becomes NULL, and every other string is sent as Unicode text.
                        scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        ' No size is given for NVarChar, so SqlClient derives the parameter length
                        ' from the string supplied on each call.
                        scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = strObjectDataKey
                    End If

                    ' XmlData parameter.
                    If strXmlData Is Nothing Then
                        ' A missing XML payload is stored as NULL without being parsed.
                        scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = DBNull.Value
                    Else
                        ' With the Xml type the server parses the string as XML; text that is not
                        ' well-formed makes ExecuteNonQuery fail, and that failure comes back
                        ' wrapped in an ApplicationException.
                        scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = strXmlData
                    End If

                    ' NoOfFailed parameter.
                    If intNoOfFailed.HasValue = False Then
                        ' This method does not default the failure count: omitting it leaves
                        ' NoOfFailed NULL, while passing 0 stores 0.
                        scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = intNoOfFailed
                    End If

                    ' IsFailed parameter.
                    If blnIsFailed.HasValue = False Then
                        scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                    Else
                        ' Bit stores True as 1 and False as 0, so blnIsFailed = True lands in
                        ' IsFailed as 1.
                        scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = blnIsFailed
                    End If

                    ' IsProcessed parameter.
                    If blnIsProcessed.HasValue = False Then
                        ' IsProcessed and IsFailed are bound independently; nothing here checks
                        ' that the two flags agree with each other or with the date columns.
                        scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = blnIsProcessed
                    End If

                    ' DateCreated parameter.
                    If dtDateCreated.HasValue = False Then
                        ' DateCreated is not filled with the current time here; when the caller
                        ' passes Nothing, the row gets NULL.
                        scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' SqlDbType.DateTime accepts only 1753-01-01 through 9999-12-31 and rounds
                        ' to about 1/300 of a second; a value such as Date.MinValue (year 1) is
                        ' outside that range and makes the insert fail.
                        scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    ' DateFailed parameter.
                    If dtDateFailed.HasValue = False Then
                        scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' A value such as 12:00:00.001 is rounded by the datetime type to
                        ' 12:00:00.000, so a value read back may differ slightly from the one
                        ' written.
                        scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = dtDateFailed
                    End If

                    ' DateProcessed parameter.
                    If dtDateProcessed.HasValue = False Then
                        scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' DateProcessed follows the same range and rounding rules as DateCreated.
                        scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = dtDateProcessed
                    End If

                    ' SyncedRefID parameter.
                    If strSyncedRefID Is Nothing Then
                        ' SyncedRefID is bound as VarChar, a non-Unicode type, unlike
                        ' ObjectDataKey, which uses NVarChar.
                        scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = DBNull.Value
                    Else
                        ' As with ObjectDataKey, the VarChar length is taken from the string
                        ' passed in.
                        scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = strSyncedRefID
                    End If


                    ' The affected-row count returned by ExecuteNonQuery is ignored; success is
                    ' judged only by the absence of an exception.
                    scCommand.ExecuteNonQuery()
                End Using
                ' Close releases the connection right after the insert. If ExecuteNonQuery throws,
                ' this line is skipped and the enclosing Using disposes the connection instead.
                scConnection.Close()
            End Using

            ' Return -
            Return guidID

        Catch ex As System.Threading.ThreadAbortException
            ' ThreadAbortException is caught first and rethrown unchanged so an aborting thread is
            ' not turned into an ApplicationException; because the first matching Catch wins,
            ' moving this below the general handler would wrap it.
            Throw
        Catch ex As System.Exception
            ' Every other failure is wrapped with the method and table name prefixed to the
            ' original message, and the original is kept as InnerException, so callers catching
            ' ApplicationException can still inspect the underlying SqlException.
            Throw New System.ApplicationException( _
             "clsDbDataSyncs.Insert: Error inserting record to table ""DataSyncs"": " & _
             ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a record into the "DataSyncs" table.
    ''' </summary>
    ''' <param name="intInterfaceID">The record's "InterfaceID" value.</param>
    ''' <param name="intObjectEventType">The record's "ObjectEventType" value.</param>
    ''' <param name="intObjectDataType">The record's "ObjectDataType" value.</param>
    ''' <param name="strObjectDataKey">The record's "ObjectDataKey" value.</param>
    ''' <param name="strXmlData">The record's "XmlData" value.</param>
    ''' <param name="intNoOfFailed">The record's "NoOfFailed" value.</param>
    ''' <param name="blnIsFailed">The record's "IsFailed" value.</param>
    ''' <param name="blnIsProcessed">The record's "IsProcessed" value.</param>
    ''' <param name="dtDateCreated">The record's "DateCreated" value.</param>
    ''' <param name="dtDateFailed">The record's "DateFailed" value.</param>
    ''' <param name="dtDateProcessed">The record's "DateProcessed" value.</param>
    ''' <param name="strSyncedRefID">The record's "SyncedRefID" value.</param>
    Friend Shared Sub Insert( _
     ByVal guidID As System.Guid, _
     ByVal intInterfaceID As System.Nullable(Of Integer), _
     ByVal intObjectEventType As System.Nullable(Of Integer), _
     ByVal intObjectDataType As System.Nullable(Of Integer), _
     ByVal strObjectDataKey As System.String, _
     ByVal strXmlData As System.String, _
     ByVal intNoOfFailed As System.Nullable(Of Integer), _
     ByVal blnIsFailed As System.Nullable(Of Boolean), _
     ByVal blnIsProcessed As System.Nullable(Of Boolean), _
     ByVal dtDateCreated As System.Nullable(Of Date), _
     ByVal dtDateFailed As System.Nullable(Of Date), _
     ByVal dtDateProcessed As System.Nullable(Of Date), _
     ByVal strSyncedRefID As System.String)
        ' Same flow as the ID-generating overload above, except that the caller chooses the key
        ' and nothing is returned, so the caller must already hold the ID it wants to refer to
        ' later.
        Try
            ' The SQL text is repeated verbatim in all five overloads; a change to the column list
            ' must be made in each of them and in the matching parameter blocks.
            Const strSQL As String = "INSERT INTO [DataSyncs] " & _
             "([ID], " & _
             "[InterfaceID], " & _
             "[ObjectEventType], " & _
             "[ObjectDataType], " & _
             "[ObjectDataKey], " & _
             "[XmlData], " & _
             "[NoOfFailed], " & _
             "[IsFailed], " & _
             "[IsProcessed], " & _
             "[DateCreated], " & _
             "[DateFailed], " & _
             "[DateProcessed], " & _
             "[SyncedRefID]) " & _
             "VALUES " & _
             "(@ID, " & _
             "@InterfaceID, " & _
             "@ObjectEventType, " & _
             "@ObjectDataType, " & _
             "@ObjectDataKey, " & _
             "@XmlData, " & _
             "@NoOfFailed, " & _
             "@IsFailed, " & _
             "@IsProcessed, " & _
             "@DateCreated, " & _
             "@DateFailed, " & _
             "@DateProcessed, " & _
             "@SyncedRefID)"

            ' The supplied guidID is not checked here for being unused. Whether a repeated ID is
            ' rejected depends on the table's constraints, and a rejection arrives as an
            ' ApplicationException.
            Using scConnection As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection( _
             g_strConnectionString)
                ' Because this overload opens its own connection, the insert cannot take part in a
                ' transaction the caller holds on another connection.
                scConnection.Open()
                ' The command is created on the freshly opened connection with no transaction, so
                ' the row commits immediately when executed.
                Using scCommand As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand( _
                 strSQL, scConnection)

                    ' ID parameter.
                    scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = guidID

                    ' InterfaceID parameter.
                    If intInterfaceID.HasValue = False Then
                        ' The null-to-DBNull mapping is identical for each nullable argument in
                        ' every overload: no value gives NULL, and a value is sent as its
                        ' underlying type.
                        scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = intInterfaceID
                    End If

                    ' ObjectEventType parameter.
                    If intObjectEventType.HasValue = False Then
                        scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        ' For example, intObjectEventType = 2 is stored as 2, while Nothing is
                        ' stored as NULL.
                        scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = intObjectEventType
                    End If

                    ' ObjectDataType parameter.
                    If intObjectDataType.HasValue = False Then
                        scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = intObjectDataType
                    End If

                    ' ObjectDataKey parameter.
                    If strObjectDataKey Is Nothing Then
                        scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        ' Because the parameter is NVarChar, text in any script is preserved as
                        ' Unicode.
                        scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = strObjectDataKey
                    End If

                    ' XmlData parameter.
                    If strXmlData Is Nothing Then
                        scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = DBNull.Value
                    Else
                        ' Well-formedness of strXmlData is checked only by the server when the
                        ' command executes, not before the connection is used.
                        scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = strXmlData
                    End If

                    ' NoOfFailed parameter.
                    If intNoOfFailed.HasValue = False Then
                        scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = DBNull.Value
                    Else
                        ' The count is stored as given; nothing in this method increments or
                        ' validates it.
                        scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = intNoOfFailed
                    End If

                    ' IsFailed parameter.
                    If blnIsFailed.HasValue = False Then
                        scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = blnIsFailed
                    End If

                    ' IsProcessed parameter.
                    If blnIsProcessed.HasValue = False Then
                        scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                    Else
                        ' For example, blnIsProcessed = False is stored as 0, which differs from
                        ' omitting the value, which stores NULL.
                        scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = blnIsProcessed
                    End If

                    ' DateCreated parameter.
                    If dtDateCreated.HasValue = False Then
                        scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' Time zone is not converted; the Date's clock value is stored as is,
                        ' whatever its Kind.
                        scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = dtDateCreated
                    End If

                    ' DateFailed parameter.
                    If dtDateFailed.HasValue = False Then
                        scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = dtDateFailed
                    End If

                    ' DateProcessed parameter.
                    If dtDateProcessed.HasValue = False Then
                        scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' An out-of-range date here fails the whole insert, so none of the other
                        ' values are written either.
                        scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = dtDateProcessed
                    End If

                    ' SyncedRefID parameter.
                    If strSyncedRefID Is Nothing Then
                        scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = DBNull.Value
                    Else
                        ' Only a Nothing reference becomes NULL for SyncedRefID; any other string
                        ' is sent as text.
                        scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = strSyncedRefID
                    End If


                    ' A single INSERT statement, so either the whole row is written or none of it
                    ' is.
                    scCommand.ExecuteNonQuery()
                End Using
                ' Releases the connection as soon as the row is written; the exception path relies
                ' on End Using for the same cleanup.
                scConnection.Close()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            ' Rethrowing with a bare Throw keeps the original stack trace of the abort.
            Throw
        Catch ex As System.Exception
            ' The message prefix is shared by all five overloads, so it names the operation and
            ' table but not which overload raised it.
            Throw New System.ApplicationException( _
             "clsDbDataSyncs.Insert: Error inserting record to table ""DataSyncs"": " & _
             ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a record into the "DataSyncs" table.
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection to be used for the database connection.</param>
    ''' <param name="intInterfaceID">The record's "InterfaceID" value.</param>
    ''' <param name="intObjectEventType">The record's "ObjectEventType" value.</param>
    ''' <param name="intObjectDataType">The record's "ObjectDataType" value.</param>
    ''' <param name="strObjectDataKey">The record's "ObjectDataKey" value.</param>
    ''' <param name="strXmlData">The record's "XmlData" value.</param>
    ''' <param name="intNoOfFailed">The record's "NoOfFailed" value.</param>
    ''' <param name="blnIsFailed">The record's "IsFailed" value.</param>
    ''' <param name="blnIsProcessed">The record's "IsProcessed" value.</param>
    ''' <param name="dtDateCreated">The record's "DateCreated" value.</param>
    ''' <param name="dtDateFailed">The record's "DateFailed" value.</param>
    ''' <param name="dtDateProcessed">The record's "DateProcessed" value.</param>
    ''' <param name="strSyncedRefID">The record's "SyncedRefID" value.</param>
    ''' <returns>A GUID value.</returns>
    Friend Shared Function Insert( _
     ByVal scConnection As System.Data.SqlClient.SqlConnection, _
     ByVal intInterfaceID As System.Nullable(Of Integer), _
     ByVal intObjectEventType As System.Nullable(Of Integer), _
     ByVal intObjectDataType As System.Nullable(Of Integer), _
     ByVal strObjectDataKey As System.String, _
     ByVal strXmlData As System.String, _
     ByVal intNoOfFailed As System.Nullable(Of Integer), _
     ByVal blnIsFailed As System.Nullable(Of Boolean), _
     ByVal blnIsProcessed As System.Nullable(Of Boolean), _
     ByVal dtDateCreated As System.Nullable(Of Date), _
     ByVal dtDateFailed As System.Nullable(Of Date), _
     ByVal dtDateProcessed As System.Nullable(Of Date), _
     ByVal strSyncedRefID As System.String) As System.Guid
        ' Runs on the caller's connection, which must already be open; SqlCommand throws
        ' InvalidOperationException for a closed connection, and that is wrapped like any other
        ' failure.
        Try
            ' Same statement text and parameter set as the connection-owning overloads, so rows
            ' written by either path have the same shape.
            Const strSQL As String = "INSERT INTO [DataSyncs] " & _
             "([ID], " & _
             "[InterfaceID], " & _
             "[ObjectEventType], " & _
             "[ObjectDataType], " & _
             "[ObjectDataKey], " & _
             "[XmlData], " & _
             "[NoOfFailed], " & _
             "[IsFailed], " & _
             "[IsProcessed], " & _
             "[DateCreated], " & _
             "[DateFailed], " & _
             "[DateProcessed], " & _
             "[SyncedRefID]) " & _
             "VALUES " & _
             "(@ID, " & _
             "@InterfaceID, " & _
             "@ObjectEventType, " & _
             "@ObjectDataType, " & _
             "@ObjectDataKey, " & _
             "@XmlData, " & _
             "@NoOfFailed, " & _
             "@IsFailed, " & _
             "@IsProcessed, " & _
             "@DateCreated, " & _
             "@DateFailed, " & _
             "@DateProcessed, " & _
             "@SyncedRefID)"

            ' As in the first overload, the ID exists only in memory until ExecuteNonQuery
            ' succeeds, and it is returned only after that point.
            Dim guidID As System.Guid = System.Guid.NewGuid
            ' Only the command is disposed here. The connection remains open and owned by the
            ' caller, who can reuse it for several inserts without reopening it.
            Using scCommand As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand( _
             strSQL, scConnection)

                ' ID parameter.
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = guidID

                ' InterfaceID parameter.
                If intInterfaceID.HasValue = False Then
                    ' Because no transaction is attached, this overload fails with
                    ' InvalidOperationException if the caller's connection has a pending local
                    ' transaction; the transaction overload exists for that case.
                    scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = intInterfaceID
                End If

                ' ObjectEventType parameter.
                If intObjectEventType.HasValue = False Then
                    scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    ' The boxed integer, for example 5, is what the server receives; the Nullable
                    ' wrapper itself is never sent.
                    scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = intObjectEventType
                End If

                ' ObjectDataType parameter.
                If intObjectDataType.HasValue = False Then
                    scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = intObjectDataType
                End If

                ' ObjectDataKey parameter.
                If strObjectDataKey Is Nothing Then
                    scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    ' NVarChar with an inferred length: a 40-character key is sent as a parameter
                    ' of length 40.
                    scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = strObjectDataKey
                End If

                ' XmlData parameter.
                If strXmlData Is Nothing Then
                    scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = DBNull.Value
                Else
                    ' The XML string is passed through untouched; no client-side parsing or
                    ' encoding is done here.
                    scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = strXmlData
                End If

                ' NoOfFailed parameter.
                If intNoOfFailed.HasValue = False Then
                    scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    ' As elsewhere, a value with HasValue False stores NULL rather than falling
                    ' back to 0.
                    scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = intNoOfFailed
                End If

                ' IsFailed parameter.
                If blnIsFailed.HasValue = False Then
                    scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                Else
                    ' The flag's value, for example True, is sent as bit 1.
                    scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = blnIsFailed
                End If

                ' IsProcessed parameter.
                If blnIsProcessed.HasValue = False Then
                    scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = blnIsProcessed
                End If

                ' DateCreated parameter.
                If dtDateCreated.HasValue = False Then
                    scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' Dates are sent with the DateTime type, so the same 1753 to 9999 range
                    ' applies on this shared-connection path.
                    scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' DateFailed parameter.
                If dtDateFailed.HasValue = False Then
                    scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = dtDateFailed
                End If

                ' DateProcessed parameter.
                If dtDateProcessed.HasValue = False Then
                    scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' No value yields NULL, which is distinct from any real date.
                    scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = dtDateProcessed
                End If

                ' SyncedRefID parameter.
                If strSyncedRefID Is Nothing Then
                    scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = DBNull.Value
                Else
                    ' The non-Unicode VarChar type is used here, exactly as in the other
                    ' overloads.
                    scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = strSyncedRefID
                End If


                ' The statement executes on the caller's connection in autocommit mode, so the row
                ' is visible to other connections once this returns.
                scCommand.ExecuteNonQuery()
            End Using

            ' Return -
            Return guidID

        Catch ex As System.Threading.ThreadAbortException
            ' The abort is passed through untouched, exactly as in the other overloads.
            Throw
        Catch ex As System.Exception
            ' The connection is left open when this wrapping happens; closing it after a failure
            ' is the caller's responsibility.
            Throw New System.ApplicationException( _
             "clsDbDataSyncs.Insert: Error inserting record to table ""DataSyncs"": " & _
             ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a record into the "DataSyncs" table.
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection to be used for the database connection.</param>
    ''' <param name="guidID">The record's "ID" value.</param>
    ''' <param name="intInterfaceID">The record's "InterfaceID" value.</param>
    ''' <param name="intObjectEventType">The record's "ObjectEventType" value.</param>
    ''' <param name="intObjectDataType">The record's "ObjectDataType" value.</param>
    ''' <param name="strObjectDataKey">The record's "ObjectDataKey" value.</param>
    ''' <param name="strXmlData">The record's "XmlData" value.</param>
    ''' <param name="intNoOfFailed">The record's "NoOfFailed" value.</param>
    ''' <param name="blnIsFailed">The record's "IsFailed" value.</param>
    ''' <param name="blnIsProcessed">The record's "IsProcessed" value.</param>
    ''' <param name="dtDateCreated">The record's "DateCreated" value.</param>
    ''' <param name="dtDateFailed">The record's "DateFailed" value.</param>
    ''' <param name="dtDateProcessed">The record's "DateProcessed" value.</param>
    ''' <param name="strSyncedRefID">The record's "SyncedRefID" value.</param>
    Friend Shared Sub Insert( _
     ByVal scConnection As System.Data.SqlClient.SqlConnection, _
     ByVal guidID As System.Guid, _
     ByVal intInterfaceID As System.Nullable(Of Integer), _
     ByVal intObjectEventType As System.Nullable(Of Integer), _
     ByVal intObjectDataType As System.Nullable(Of Integer), _
     ByVal strObjectDataKey As System.String, _
     ByVal strXmlData As System.String, _
     ByVal intNoOfFailed As System.Nullable(Of Integer), _
     ByVal blnIsFailed As System.Nullable(Of Boolean), _
     ByVal blnIsProcessed As System.Nullable(Of Boolean), _
     ByVal dtDateCreated As System.Nullable(Of Date), _
     ByVal dtDateFailed As System.Nullable(Of Date), _
     ByVal dtDateProcessed As System.Nullable(Of Date), _
     ByVal strSyncedRefID As System.String)
        ' Combines the caller-owned connection with a caller-chosen ID: the connection must be
        ' open, the ID is stored as given, and nothing is returned.
        Try
            ' The column list and placeholder names must stay identical to the other four
            ' overloads for every path to write the same shape of row.
            Const strSQL As String = "INSERT INTO [DataSyncs] " & _
             "([ID], " & _
             "[InterfaceID], " & _
             "[ObjectEventType], " & _
             "[ObjectDataType], " & _
             "[ObjectDataKey], " & _
             "[XmlData], " & _
             "[NoOfFailed], " & _
             "[IsFailed], " & _
             "[IsProcessed], " & _
             "[DateCreated], " & _
             "[DateFailed], " & _
             "[DateProcessed], " & _
             "[SyncedRefID]) " & _
             "VALUES " & _
             "(@ID, " & _
             "@InterfaceID, " & _
             "@ObjectEventType, " & _
             "@ObjectDataType, " & _
             "@ObjectDataKey, " & _
             "@XmlData, " & _
             "@NoOfFailed, " & _
             "@IsFailed, " & _
             "@IsProcessed, " & _
             "@DateCreated, " & _
             "@DateFailed, " & _
             "@DateProcessed, " & _
             "@SyncedRefID)"

            ' The command is disposed at End Using, but the connection is neither closed nor
            ' disposed, so the caller can go on using it.
            Using scCommand As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand( _
             strSQL, scConnection)

                ' ID parameter.
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = guidID

                ' InterfaceID parameter.
                If intInterfaceID.HasValue = False Then
                    ' A missing InterfaceID becomes NULL here exactly as on the connection-owning
                    ' paths.
                    scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = intInterfaceID
                End If

                ' ObjectEventType parameter.
                If intObjectEventType.HasValue = False Then
                    scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    ' For example, intObjectEventType = 1 is stored as 1 on this path too.
                    scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = intObjectEventType
                End If

                ' ObjectDataType parameter.
                If intObjectDataType.HasValue = False Then
                    scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = intObjectDataType
                End If

                ' ObjectDataKey parameter.
                If strObjectDataKey Is Nothing Then
                    scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    ' The key text is sent unchanged; no trimming or case change is applied.
                    scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = strObjectDataKey
                End If

                ' XmlData parameter.
                If strXmlData Is Nothing Then
                    scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = DBNull.Value
                Else
                    ' A malformed XML string makes this call fail without writing the row.
                    scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = strXmlData
                End If

                ' NoOfFailed parameter.
                If intNoOfFailed.HasValue = False Then
                    scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = intNoOfFailed
                End If

                ' IsFailed parameter.
                If blnIsFailed.HasValue = False Then
                    scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                Else
                    ' True and False become 1 and 0; a flag with no value becomes NULL.
                    scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = blnIsFailed
                End If

                ' IsProcessed parameter.
                If blnIsProcessed.HasValue = False Then
                    scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = blnIsProcessed
                End If

                ' DateCreated parameter.
                If dtDateCreated.HasValue = False Then
                    scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' The caller's date is stored as given, subject to the datetime range and
                    ' rounding.
                    scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' DateFailed parameter.
                If dtDateFailed.HasValue = False Then
                    scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = dtDateFailed
                End If

                ' DateProcessed parameter.
                If dtDateProcessed.HasValue = False Then
                    scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' No value yields NULL in DateProcessed.
                    scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = dtDateProcessed
                End If

                ' SyncedRefID parameter.
                If strSyncedRefID Is Nothing Then
                    scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = DBNull.Value
                Else
                    ' The reference ID goes in as non-Unicode text.
                    scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = strSyncedRefID
                End If


                ' With no transaction attached, this fails if the caller's connection is inside a
                ' local transaction, just as in the other shared-connection overload.
                scCommand.ExecuteNonQuery()
            End Using

        Catch ex As System.Threading.ThreadAbortException
            ' ThreadAbortException must stay ahead of the general Catch so that it is not wrapped.
            Throw
        Catch ex As System.Exception
            ' On failure the caller's connection is still open, and the message carries the
            ' original error text after the shared prefix.
            Throw New System.ApplicationException( _
             "clsDbDataSyncs.Insert: Error inserting record to table ""DataSyncs"": " & _
             ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a record into the "DataSyncs" table.
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection to be used for the database connection.</param>
    ''' <param name="stTransaction">The SqlTransaction to be used for the database connection.</param>
    ''' <param name="intInterfaceID">The record's "InterfaceID" value.</param>
    ''' <param name="intObjectEventType">The record's "ObjectEventType" value.</param>
    ''' <param name="intObjectDataType">The record's "ObjectDataType" value.</param>
    ''' <param name="strObjectDataKey">The record's "ObjectDataKey" value.</param>
    ''' <param name="strXmlData">The record's "XmlData" value.</param>
    ''' <param name="intNoOfFailed">The record's "NoOfFailed" value.</param>
    ''' <param name="blnIsFailed">The record's "IsFailed" value.</param>
    ''' <param name="blnIsProcessed">The record's "IsProcessed" value.</param>
    ''' <param name="dtDateCreated">The record's "DateCreated" value.</param>
    ''' <param name="dtDateFailed">The record's "DateFailed" value.</param>
    ''' <param name="dtDateProcessed">The record's "DateProcessed" value.</param>
    ''' <param name="strSyncedRefID">The record's "SyncedRefID" value.</param>
    ''' <returns>A GUID value.</returns>
    Friend Shared Function Insert( _
     ByVal scConnection As System.Data.SqlClient.SqlConnection, _
     ByVal stTransaction As System.Data.SqlClient.SqlTransaction, _
     ByVal intInterfaceID As System.Nullable(Of Integer), _
     ByVal intObjectEventType As System.Nullable(Of Integer), _
     ByVal intObjectDataType As System.Nullable(Of Integer), _
     ByVal strObjectDataKey As System.String, _
     ByVal strXmlData As System.String, _
     ByVal intNoOfFailed As System.Nullable(Of Integer), _
     ByVal blnIsFailed As System.Nullable(Of Boolean), _
     ByVal blnIsProcessed As System.Nullable(Of Boolean), _
     ByVal dtDateCreated As System.Nullable(Of Date), _
     ByVal dtDateFailed As System.Nullable(Of Date), _
     ByVal dtDateProcessed As System.Nullable(Of Date), _
     ByVal strSyncedRefID As System.String) As System.Guid
        ' Joins the caller's transaction: the row becomes permanent only when the caller commits,
        ' and a rollback removes it even though its ID has already been returned.
        Try
            ' The SQL is the same as in every other overload; only the way the command is bound to
            ' a transaction differs.
            Const strSQL As String = "INSERT INTO [DataSyncs] " & _
             "([ID], " & _
             "[InterfaceID], " & _
             "[ObjectEventType], " & _
             "[ObjectDataType], " & _
             "[ObjectDataKey], " & _
             "[XmlData], " & _
             "[NoOfFailed], " & _
             "[IsFailed], " & _
             "[IsProcessed], " & _
             "[DateCreated], " & _
             "[DateFailed], " & _
             "[DateProcessed], " & _
             "[SyncedRefID]) " & _
             "VALUES " & _
             "(@ID, " & _
             "@InterfaceID, " & _
             "@ObjectEventType, " & _
             "@ObjectDataType, " & _
             "@ObjectDataKey, " & _
             "@XmlData, " & _
             "@NoOfFailed, " & _
             "@IsFailed, " & _
             "@IsProcessed, " & _
             "@DateCreated, " & _
             "@DateFailed, " & _
             "@DateProcessed, " & _
             "@SyncedRefID)"

            ' The ID is generated before execution and returned after it, but inside a transaction
            ' it refers to a row that may still be rolled back later.
            Dim guidID As System.Guid = System.Guid.NewGuid
            ' stTransaction must have been started on scConnection and must still be active;
            ' otherwise SqlCommand throws InvalidOperationException at execute time, which is then
            ' wrapped below.
            Using scCommand As System.Data.SqlClient.SqlCommand = New System.Data.SqlClient.SqlCommand( _
             strSQL, scConnection, stTransaction)

                ' ID parameter.
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = guidID

                ' InterfaceID parameter.
                If intInterfaceID.HasValue = False Then
                    ' Parameter binding is the same as in the non-transactional overloads; only
                    ' the command's transaction differs.
                    scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@InterfaceID", System.Data.SqlDbType.Int).Value = intInterfaceID
                End If

                ' ObjectEventType parameter.
                If intObjectEventType.HasValue = False Then
                    scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    ' For example, intObjectEventType = 4 is sent as 4, and no value is sent as
                    ' NULL.
                    scCommand.Parameters.Add("@ObjectEventType", System.Data.SqlDbType.Int).Value = intObjectEventType
                End If

                ' ObjectDataType parameter.
                If intObjectDataType.HasValue = False Then
                    scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ObjectDataType", System.Data.SqlDbType.Int).Value = intObjectDataType
                End If

                ' ObjectDataKey parameter.
                If strObjectDataKey Is Nothing Then
                    scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    ' Unicode key text is bound as NVarChar, with its length taken from the
                    ' string.
                    scCommand.Parameters.Add("@ObjectDataKey", System.Data.SqlDbType.NVarChar).Value = strObjectDataKey
                End If

                ' XmlData parameter.
                If strXmlData Is Nothing Then
                    scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = DBNull.Value
                Else
                    ' An XML error from the server fails only this statement; the method neither
                    ' commits nor rolls back the transaction.
                    scCommand.Parameters.Add("@XmlData", System.Data.SqlDbType.Xml).Value = strXmlData
                End If

                ' NoOfFailed parameter.
                If intNoOfFailed.HasValue = False Then
                    scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = DBNull.Value
                Else
                    ' The count is written exactly as passed, including negative numbers, which
                    ' nothing here rejects.
                    scCommand.Parameters.Add("@NoOfFailed", System.Data.SqlDbType.Int).Value = intNoOfFailed
                End If

                ' IsFailed parameter.
                If blnIsFailed.HasValue = False Then
                    scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsFailed", System.Data.SqlDbType.Bit).Value = blnIsFailed
                End If

                ' IsProcessed parameter.
                If blnIsProcessed.HasValue = False Then
                    scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = DBNull.Value
                Else
                    ' A flag with no value becomes NULL, so a NULL flag is distinct from bit 0.
                    scCommand.Parameters.Add("@IsProcessed", System.Data.SqlDbType.Bit).Value = blnIsProcessed
                End If

                ' DateCreated parameter.
                If dtDateCreated.HasValue = False Then
                    scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' An out-of-range date throws inside the transaction, and the caller then
                    ' decides whether to roll back.
                    scCommand.Parameters.Add("@DateCreated", System.Data.SqlDbType.DateTime).Value = dtDateCreated
                End If

                ' DateFailed parameter.
                If dtDateFailed.HasValue = False Then
                    scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@DateFailed", System.Data.SqlDbType.DateTime).Value = dtDateFailed
                End If

                ' DateProcessed parameter.
                If dtDateProcessed.HasValue = False Then
                    scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                Else
                    ' Same datetime range applies; Date.MinValue fails the insert.
                    scCommand.Parameters.Add("@DateProcessed", System.Data.SqlDbType.DateTime).Value = dtDateProcessed
                End If

                ' SyncedRefID parameter.
                If strSyncedRefID Is Nothing Then
                    scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = DBNull.Value
                Else
                    ' The reference ID is stored as non-Unicode text within the caller's
                    ' transaction.
                    scCommand.Parameters.Add("@SyncedRefID", System.Data.SqlDbType.VarChar).Value = strSyncedRefID
                End If


                ' Executes inside stTransaction. The method leaves commit and rollback entirely to
                ' the caller, including after the wrapped exception below is raised.
                scCommand.ExecuteNonQuery()
            End Using

            ' Return -
            Return guidID

        Catch ex As System.Threading.ThreadAbortException
            ' Kept separate so the abort is not wrapped, matching the other overloads.
            Throw
        Catch ex As System.Exception
            ' The transaction is still open when this is thrown; the caller that owns it must roll
            ' it back or commit it.
            Throw New System.ApplicationException( _
             "clsDbDataSyncs.Insert: Error inserting record to table ""DataSyncs"": " & _
             ex.Message, ex)
        End Try
    End Function

#End Region

End Class
