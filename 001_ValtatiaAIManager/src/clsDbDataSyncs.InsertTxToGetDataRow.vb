' Writes and reads rows of the DataSyncs SQL Server table with parameterised commands: one insert,
' six update overloads and a read of the first row returned. The overloads differ in who owns the
' connection. Those without an SqlConnection argument open and close their own from
' g_strConnectionString, so each call commits on its own. Those taking a connection, and
' optionally a transaction, need the caller to have opened it, and they let several writes share
' one transaction. Full-column overloads rewrite every column, turning a missing nullable or a
' Nothing string into SQL NULL, while ParamArray overloads build the SET list from parameter names
' and change only those columns. Every method rethrows ThreadAbortException untouched and wraps
' any other failure in an ApplicationException that names the method.
Imports System.Data.SqlClient
Imports System.Threading

Partial Friend NotInheritable Class clsDbDataSyncs

#Region " Class Data Methods "

  ''' <summary>
  ''' Inserts a new record into the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Insert( _
   ByVal scConnection As SqlConnection, _
   ByVal stTransaction As SqlTransaction, _
   ByVal guidID As Guid, _
   ByVal intInterfaceID As Integer?, _
   ByVal intObjectEventType As Integer?, _
   ByVal intObjectDataType As Integer?, _
   ByVal strObjectDataKey As String, _
   ByVal strXmlData As String, _
   ByVal intNoOfFailed As Integer?, _
   ByVal blnIsFailed As Boolean?, _
   ByVal blnIsProcessed As Boolean?, _
   ByVal dtDateCreated As DateTime?, _
   ByVal dtDateFailed As DateTime?, _
   ByVal dtDateProcessed As DateTime?, _
   ByVal strSyncedRefID As String)

    ' The column list and the VALUES list match by position, so a new column must be added to both
    ' in the same place and given a matching parameter below; the ID is supplied by the caller,
    ' not generated by the server.
    Const strSQL As String = _
        "INSERT INTO [DataSyncs] (" & _
        "[ID], " & _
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
        "[SyncedRefID]" & _
        ") VALUES (" & _
        "@ID, " & _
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
        "@SyncedRefID" & _
        ")"

    ' All the work, including parameter setup, sits in one Try, so every failure goes through the
    ' two Catch clauses at the end.
    Try
      ' The command joins the caller's connection and transaction, so the connection must already
      ' be open and the row only persists once the caller commits; if the connection has a pending
      ' local transaction, passing Nothing or a different transaction makes ADO.NET reject the
      ' command.
      Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

        ' Guid is a value type, so the key can never be NULL and is always sent exactly as the
        ' caller gave it.
        scCommand.Parameters.Add("@ID" _
         , SqlDbType.UniqueIdentifier).Value = guidID

        ' Each nullable argument follows this pattern: no value becomes DBNull.Value, which sends
        ' SQL NULL, because ADO.NET treats a parameter whose Value is Nothing as not supplied and
        ' the statement would fail instead of storing NULL.
        If intInterfaceID.HasValue = False Then
          scCommand.Parameters.Add("@InterfaceID" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          ' CInt unwraps the Integer? and runs only when HasValue is True, so it cannot fail on a
          ' missing value.
          scCommand.Parameters.Add("@InterfaceID" _
           , SqlDbType.Int).Value = CInt(intInterfaceID)
        End If

        If intObjectEventType.HasValue = False Then
          scCommand.Parameters.Add("@ObjectEventType" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectEventType" _
           , SqlDbType.Int).Value = CInt(intObjectEventType)
        End If

        If intObjectDataType.HasValue = False Then
          scCommand.Parameters.Add("@ObjectDataType" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectDataType" _
           , SqlDbType.Int).Value = CInt(intObjectDataType)
        End If

        ' Only Nothing maps to NULL here; an empty string is not Nothing, so "" is stored as an
        ' empty string.
        If strObjectDataKey Is Nothing Then
          scCommand.Parameters.Add("@ObjectDataKey" _
           , SqlDbType.NVarChar).Value = DBNull.Value
        Else
          ' No Size is set, so ADO.NET infers it from the string's length, and the column's own
          ' defined length decides whether a long key is accepted.
          scCommand.Parameters.Add("@ObjectDataKey" _
           , SqlDbType.NVarChar).Value = CStr(strObjectDataKey)
        End If

        ' An Xml-typed parameter makes the server parse the text, so a string that is not
        ' well-formed XML fails the insert and reaches the caller wrapped by the Catch below.
        If strXmlData Is Nothing Then
          scCommand.Parameters.Add("@XmlData" _
           , SqlDbType.Xml).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@XmlData" _
           , SqlDbType.Xml).Value = CStr(strXmlData)
        End If

        If intNoOfFailed.HasValue = False Then
          scCommand.Parameters.Add("@NoOfFailed" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@NoOfFailed" _
           , SqlDbType.Int).Value = CInt(intNoOfFailed)
        End If

        ' Boolean? maps to Bit with three states kept: True is 1, False is 0 and no value is NULL.
        If blnIsFailed.HasValue = False Then
          scCommand.Parameters.Add("@IsFailed" _
           , SqlDbType.Bit).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@IsFailed" _
           , SqlDbType.Bit).Value = CBool(blnIsFailed)
        End If

        If blnIsProcessed.HasValue = False Then
          scCommand.Parameters.Add("@IsProcessed" _
           , SqlDbType.Bit).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@IsProcessed" _
           , SqlDbType.Bit).Value = CBool(blnIsProcessed)
        End If

        ' SqlDbType.DateTime covers a narrower range than .NET DateTime, so a value outside it,
        ' such as DateTime.MinValue, fails the command instead of being clipped, and fractions
        ' finer than the SQL datetime resolution are rounded.
        If dtDateCreated.HasValue = False Then
          scCommand.Parameters.Add("@DateCreated" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateCreated" _
           , SqlDbType.DateTime).Value = CDate(dtDateCreated)
        End If

        If dtDateFailed.HasValue = False Then
          scCommand.Parameters.Add("@DateFailed" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateFailed" _
           , SqlDbType.DateTime).Value = CDate(dtDateFailed)
        End If

        If dtDateProcessed.HasValue = False Then
          scCommand.Parameters.Add("@DateProcessed" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateProcessed" _
           , SqlDbType.DateTime).Value = CDate(dtDateProcessed)
        End If

        ' SyncedRefID is sent as non-Unicode VarChar, unlike ObjectDataKey's NVarChar, so
        ' characters the server's code page cannot hold may not be stored as given.
        If strSyncedRefID Is Nothing Then
          scCommand.Parameters.Add("@SyncedRefID" _
           , SqlDbType.VarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@SyncedRefID" _
           , SqlDbType.VarChar).Value = CStr(strSyncedRefID)
        End If

        ' The affected row count is discarded, so success is judged only by the absence of an
        ' exception.
        scCommand.ExecuteNonQuery()
      End Using 'scCommand

    Catch ex As ThreadAbortException
      ' A thread abort is rethrown as it is, so it is not disguised as a data error by the wrapper
      ' below.
      Throw
    Catch ex As Exception
      ' Every other failure, including connection and constraint errors, is rethrown with the
      ' method and table name before the original message, and the original stays as
      ' InnerException.
      Throw New ApplicationException("clsDbDataSyncs.Insert: Error inserting record to table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub

  ''' <summary>
  ''' Updates a record in the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Update( _
   ByVal guidID As Guid, _
   ByVal intInterfaceID As Integer?, _
   ByVal intObjectEventType As Integer?, _
   ByVal intObjectDataType As Integer?, _
   ByVal strObjectDataKey As String, _
   ByVal strXmlData As String, _
   ByVal intNoOfFailed As Integer?, _
   ByVal blnIsFailed As Boolean?, _
   ByVal blnIsProcessed As Boolean?, _
   ByVal dtDateCreated As DateTime?, _
   ByVal dtDateFailed As DateTime?, _
   ByVal dtDateProcessed As DateTime?, _
   ByVal strSyncedRefID As String)

    ' Every column is overwritten, so a Nothing or valueless argument clears that column to NULL
    ' rather than leaving it unchanged; the ParamArray overloads change only the columns passed to
    ' them.
    Const strSQL As String = _
        "UPDATE [DataSyncs] SET " & _
        "[InterfaceID] = @InterfaceID, " & _
        "[ObjectEventType] = @ObjectEventType, " & _
        "[ObjectDataType] = @ObjectDataType, " & _
        "[ObjectDataKey] = @ObjectDataKey, " & _
        "[XmlData] = @XmlData, " & _
        "[NoOfFailed] = @NoOfFailed, " & _
        "[IsFailed] = @IsFailed, " & _
        "[IsProcessed] = @IsProcessed, " & _
        "[DateCreated] = @DateCreated, " & _
        "[DateFailed] = @DateFailed, " & _
        "[DateProcessed] = @DateProcessed, " & _
        "[SyncedRefID] = @SyncedRefID" & _
        " WHERE [ID] = @ID"

    Try
      ' This overload owns its connection: it opens a fresh one from g_strConnectionString and
      ' runs outside any caller transaction, so the update commits by itself even if the caller
      ' later rolls back other work.
      Using scConnection As New SqlConnection(g_strConnectionString)

        ' If the server cannot be reached, Open throws, and that error is wrapped by the Catch at
        ' the end like any other.
        scConnection.Open()

        Using scCommand As New SqlCommand(strSQL, scConnection)

          ' @ID feeds only the WHERE clause; if no row has this ID, zero rows change and, since
          ' the count is discarded, the method returns without error.
          scCommand.Parameters.Add("@ID" _
           , SqlDbType.UniqueIdentifier).Value = guidID

          If intInterfaceID.HasValue = False Then
            scCommand.Parameters.Add("@InterfaceID" _
             , SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@InterfaceID" _
             , SqlDbType.Int).Value = CInt(intInterfaceID)
          End If

          If intObjectEventType.HasValue = False Then
            scCommand.Parameters.Add("@ObjectEventType" _
             , SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@ObjectEventType" _
             , SqlDbType.Int).Value = CInt(intObjectEventType)
          End If

          If intObjectDataType.HasValue = False Then
            scCommand.Parameters.Add("@ObjectDataType" _
             , SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@ObjectDataType" _
             , SqlDbType.Int).Value = CInt(intObjectDataType)
          End If

          If strObjectDataKey Is Nothing Then
            scCommand.Parameters.Add("@ObjectDataKey" _
             , SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@ObjectDataKey" _
             , SqlDbType.NVarChar).Value = CStr(strObjectDataKey)
          End If

          If strXmlData Is Nothing Then
            scCommand.Parameters.Add("@XmlData" _
             , SqlDbType.Xml).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@XmlData" _
             , SqlDbType.Xml).Value = CStr(strXmlData)
          End If

          If intNoOfFailed.HasValue = False Then
            scCommand.Parameters.Add("@NoOfFailed" _
             , SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@NoOfFailed" _
             , SqlDbType.Int).Value = CInt(intNoOfFailed)
          End If

          If blnIsFailed.HasValue = False Then
            scCommand.Parameters.Add("@IsFailed" _
             , SqlDbType.Bit).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@IsFailed" _
             , SqlDbType.Bit).Value = CBool(blnIsFailed)
          End If

          If blnIsProcessed.HasValue = False Then
            scCommand.Parameters.Add("@IsProcessed" _
             , SqlDbType.Bit).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@IsProcessed" _
             , SqlDbType.Bit).Value = CBool(blnIsProcessed)
          End If

          If dtDateCreated.HasValue = False Then
            scCommand.Parameters.Add("@DateCreated" _
             , SqlDbType.DateTime).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@DateCreated" _
             , SqlDbType.DateTime).Value = CDate(dtDateCreated)
          End If

          If dtDateFailed.HasValue = False Then
            scCommand.Parameters.Add("@DateFailed" _
             , SqlDbType.DateTime).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@DateFailed" _
             , SqlDbType.DateTime).Value = CDate(dtDateFailed)
          End If

          If dtDateProcessed.HasValue = False Then
            scCommand.Parameters.Add("@DateProcessed" _
             , SqlDbType.DateTime).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@DateProcessed" _
             , SqlDbType.DateTime).Value = CDate(dtDateProcessed)
          End If

          If strSyncedRefID Is Nothing Then
            scCommand.Parameters.Add("@SyncedRefID" _
             , SqlDbType.VarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@SyncedRefID" _
             , SqlDbType.VarChar).Value = CStr(strSyncedRefID)
          End If

          scCommand.ExecuteNonQuery()

        End Using 'scCommand

        ' Closing here and disposing at End Using both release the connection; with pooling it
        ' goes back to the pool for the next call.
        scConnection.Close()

      End Using 'scConnection

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbDataSyncs.Update: Error updating record in table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub
  ''' <summary>
  ''' Updates a record in the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Update(ByVal guidID As Guid, ByVal ParamArray aspParams() As SqlParameter)

    ' The SQL text is built at run time because the SET list depends on which parameters the
    ' caller passed.
    Dim strSQL As String

    Dim strSetClauses As New List(Of String)

    Try
      ' Make sure all the start with "@" (just a sanity check)
      ' and build the set clause.
      For Each spParam As SqlParameter In aspParams
        ' The check runs before any database work. The ApplicationException thrown here is caught
        ' by the Catch below and wrapped again, so the caller sees "clsDbDataSyncs.Update: Error
        ' updating record in table "DataSyncs": " followed by this message.
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        Else
          ' The column name is the parameter name without its leading @, so "@IsProcessed" yields
          ' "[IsProcessed] = @IsProcessed". Parameter names must therefore match DataSyncs column
          ' names exactly, and the caller sets each parameter's type and value, including
          ' DBNull.Value for NULL.
          strSetClauses.Add("[" & spParam.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next spParam

      ' With "@IsFailed" and "@NoOfFailed" this gives "UPDATE [DataSyncs] SET [IsFailed] =
      ' @IsFailed, [NoOfFailed] = @NoOfFailed WHERE [ID] = @ID". With no parameters the SET list
      ' is empty, the statement is not valid SQL, and the server error is wrapped by the Catch.
      strSQL = "UPDATE [DataSyncs] SET " _
        & String.Join(", ", strSetClauses.ToArray()) _
        & " WHERE [ID] = @ID"

      ' As in the full-column overload without a connection argument, this call opens its own
      ' connection and commits on its own, outside any caller transaction.
      Using scConnection As New SqlConnection(g_strConnectionString)

        scConnection.Open()

        Using scCommand As New SqlCommand(strSQL, scConnection)

          ' @ID is added here, so callers pass only the columns to change and do not supply their
          ' own @ID.
          scCommand.Parameters.Add("@ID" _
            , SqlDbType.UniqueIdentifier).Value = guidID

          ' AddRange attaches the caller's own SqlParameter objects, and ADO.NET lets a parameter
          ' belong to only one collection, so each call needs a fresh set of parameters.
          scCommand.Parameters.AddRange(aspParams)

          ' As with the full-column form, an ID that matches no row changes nothing and raises no
          ' error.
          scCommand.ExecuteNonQuery()

        End Using 'scCommand

        scConnection.Close()

      End Using 'scConnection

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbDataSyncs.Update: Error updating record in table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub
  ''' <summary>
  ''' Updates a record in the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Update( _
      ByVal scConnection As SqlConnection, _
      ByVal guidID As Guid, _
      ByVal intInterfaceID As Integer?, _
      ByVal intObjectEventType As Integer?, _
      ByVal intObjectDataType As Integer?, _
      ByVal strObjectDataKey As String, _
      ByVal strXmlData As String, _
      ByVal intNoOfFailed As Integer?, _
      ByVal blnIsFailed As Boolean?, _
      ByVal blnIsProcessed As Boolean?, _
      ByVal dtDateCreated As DateTime?, _
      ByVal dtDateFailed As DateTime?, _
      ByVal dtDateProcessed As DateTime?, _
      ByVal strSyncedRefID As String)

    ' This is the same SET list as the other full-column overloads, so every column is
    ' overwritten, with NULL for missing arguments.
    Const strSQL As String = _
        "UPDATE [DataSyncs] SET " & _
        "[InterfaceID] = @InterfaceID, " & _
        "[ObjectEventType] = @ObjectEventType, " & _
        "[ObjectDataType] = @ObjectDataType, " & _
        "[ObjectDataKey] = @ObjectDataKey, " & _
        "[XmlData] = @XmlData, " & _
        "[NoOfFailed] = @NoOfFailed, " & _
        "[IsFailed] = @IsFailed, " & _
        "[IsProcessed] = @IsProcessed, " & _
        "[DateCreated] = @DateCreated, " & _
        "[DateFailed] = @DateFailed, " & _
        "[DateProcessed] = @DateProcessed, " & _
        "[SyncedRefID] = @SyncedRefID" & _
        " WHERE [ID] = @ID"

    Try
      ' No transaction is set, so the caller's connection must be open and must not have a pending
      ' local transaction, which ADO.NET would refuse here; the overload taking an SqlTransaction
      ' covers that case. The connection is left open for the caller.
      Using scCommand As New SqlCommand(strSQL, scConnection)

        scCommand.Parameters.Add("@ID" _
         , SqlDbType.UniqueIdentifier).Value = guidID

        If intInterfaceID.HasValue = False Then
          scCommand.Parameters.Add("@InterfaceID" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@InterfaceID" _
           , SqlDbType.Int).Value = CInt(intInterfaceID)
        End If

        If intObjectEventType.HasValue = False Then
          scCommand.Parameters.Add("@ObjectEventType" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectEventType" _
           , SqlDbType.Int).Value = CInt(intObjectEventType)
        End If

        If intObjectDataType.HasValue = False Then
          scCommand.Parameters.Add("@ObjectDataType" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectDataType" _
           , SqlDbType.Int).Value = CInt(intObjectDataType)
        End If

        If strObjectDataKey Is Nothing Then
          scCommand.Parameters.Add("@ObjectDataKey" _
           , SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectDataKey" _
           , SqlDbType.NVarChar).Value = CStr(strObjectDataKey)
        End If

        If strXmlData Is Nothing Then
          scCommand.Parameters.Add("@XmlData" _
           , SqlDbType.Xml).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@XmlData" _
           , SqlDbType.Xml).Value = CStr(strXmlData)
        End If

        If intNoOfFailed.HasValue = False Then
          scCommand.Parameters.Add("@NoOfFailed" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@NoOfFailed" _
           , SqlDbType.Int).Value = CInt(intNoOfFailed)
        End If

        If blnIsFailed.HasValue = False Then
          scCommand.Parameters.Add("@IsFailed" _
           , SqlDbType.Bit).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@IsFailed" _
           , SqlDbType.Bit).Value = CBool(blnIsFailed)
        End If

        If blnIsProcessed.HasValue = False Then
          scCommand.Parameters.Add("@IsProcessed" _
           , SqlDbType.Bit).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@IsProcessed" _
           , SqlDbType.Bit).Value = CBool(blnIsProcessed)
        End If

        If dtDateCreated.HasValue = False Then
          scCommand.Parameters.Add("@DateCreated" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateCreated" _
           , SqlDbType.DateTime).Value = CDate(dtDateCreated)
        End If

        If dtDateFailed.HasValue = False Then
          scCommand.Parameters.Add("@DateFailed" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateFailed" _
           , SqlDbType.DateTime).Value = CDate(dtDateFailed)
        End If

        If dtDateProcessed.HasValue = False Then
          scCommand.Parameters.Add("@DateProcessed" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateProcessed" _
           , SqlDbType.DateTime).Value = CDate(dtDateProcessed)
        End If

        If strSyncedRefID Is Nothing Then
          scCommand.Parameters.Add("@SyncedRefID" _
           , SqlDbType.VarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@SyncedRefID" _
           , SqlDbType.VarChar).Value = CStr(strSyncedRefID)
        End If

        scCommand.ExecuteNonQuery()
      End Using 'scCommand

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbDataSyncs.Update: Error updating record in table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub
  ''' <summary>
  ''' Updates a record in the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Update( _
      ByVal scConnection As SqlConnection, _
      ByVal guidID As Guid, _
      ByVal ParamArray aspParams() As SqlParameter)

    Dim strSQL As String

    Dim strSetClauses As New List(Of String)

    Try
      ' Make sure all the start with "@" (just a sanity check)
      ' and build the set clause.
      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        Else
          strSetClauses.Add("[" & spParam.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next spParam

      strSQL = "UPDATE [DataSyncs] SET " _
          & String.Join(", ", strSetClauses.ToArray()) _
          & " WHERE [ID] = @ID"


      ' This runs on the caller's open connection without a transaction and leaves the connection
      ' open; the pending-transaction rule of the full-column overload above applies here too.
      Using scCommand As New SqlCommand(strSQL, scConnection)

        scCommand.Parameters.Add("@ID" _
             , SqlDbType.UniqueIdentifier).Value = guidID

        ' The parameters attach as in the ParamArray overload that opens its own connection, so a
        ' fresh set is needed for each call.
        scCommand.Parameters.AddRange(aspParams)

        scCommand.ExecuteNonQuery()

      End Using 'scCommand

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbDataSyncs.Update: Error updating record in table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub

  ''' <summary>
  ''' Updates a record in the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Update( _
    ByVal scConnection As SqlConnection, _
    ByVal stTransaction As SqlTransaction, _
    ByVal guidID As Guid, _
    ByVal intInterfaceID As Integer?, _
    ByVal intObjectEventType As Integer?, _
    ByVal intObjectDataType As Integer?, _
    ByVal strObjectDataKey As String, _
    ByVal strXmlData As String, _
    ByVal intNoOfFailed As Integer?, _
    ByVal blnIsFailed As Boolean?, _
    ByVal blnIsProcessed As Boolean?, _
    ByVal dtDateCreated As DateTime?, _
    ByVal dtDateFailed As DateTime?, _
    ByVal dtDateProcessed As DateTime?, _
    ByVal strSyncedRefID As String)

    ' Together with the transaction below, this lets a full rewrite of a row commit or roll back
    ' together with other writes such as Insert.
    Const strSQL As String = _
        "UPDATE [DataSyncs] SET " & _
        "[InterfaceID] = @InterfaceID, " & _
        "[ObjectEventType] = @ObjectEventType, " & _
        "[ObjectDataType] = @ObjectDataType, " & _
        "[ObjectDataKey] = @ObjectDataKey, " & _
        "[XmlData] = @XmlData, " & _
        "[NoOfFailed] = @NoOfFailed, " & _
        "[IsFailed] = @IsFailed, " & _
        "[IsProcessed] = @IsProcessed, " & _
        "[DateCreated] = @DateCreated, " & _
        "[DateFailed] = @DateFailed, " & _
        "[DateProcessed] = @DateProcessed, " & _
        "[SyncedRefID] = @SyncedRefID" & _
        " WHERE [ID] = @ID"

    Try
      ' The caller owns both the connection and the transaction: nothing here commits, rolls back
      ' or closes them, and after a failure the caller decides whether to roll back.
      Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

        scCommand.Parameters.Add("@ID" _
         , SqlDbType.UniqueIdentifier).Value = guidID

        If intInterfaceID.HasValue = False Then
          scCommand.Parameters.Add("@InterfaceID" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@InterfaceID" _
           , SqlDbType.Int).Value = CInt(intInterfaceID)
        End If

        If intObjectEventType.HasValue = False Then
          scCommand.Parameters.Add("@ObjectEventType" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectEventType" _
           , SqlDbType.Int).Value = CInt(intObjectEventType)
        End If

        If intObjectDataType.HasValue = False Then
          scCommand.Parameters.Add("@ObjectDataType" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectDataType" _
           , SqlDbType.Int).Value = CInt(intObjectDataType)
        End If

        If strObjectDataKey Is Nothing Then
          scCommand.Parameters.Add("@ObjectDataKey" _
           , SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ObjectDataKey" _
           , SqlDbType.NVarChar).Value = CStr(strObjectDataKey)
        End If

        If strXmlData Is Nothing Then
          scCommand.Parameters.Add("@XmlData" _
           , SqlDbType.Xml).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@XmlData" _
           , SqlDbType.Xml).Value = CStr(strXmlData)
        End If

        If intNoOfFailed.HasValue = False Then
          scCommand.Parameters.Add("@NoOfFailed" _
           , SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@NoOfFailed" _
           , SqlDbType.Int).Value = CInt(intNoOfFailed)
        End If

        If blnIsFailed.HasValue = False Then
          scCommand.Parameters.Add("@IsFailed" _
           , SqlDbType.Bit).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@IsFailed" _
           , SqlDbType.Bit).Value = CBool(blnIsFailed)
        End If

        If blnIsProcessed.HasValue = False Then
          scCommand.Parameters.Add("@IsProcessed" _
           , SqlDbType.Bit).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@IsProcessed" _
           , SqlDbType.Bit).Value = CBool(blnIsProcessed)
        End If

        If dtDateCreated.HasValue = False Then
          scCommand.Parameters.Add("@DateCreated" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateCreated" _
           , SqlDbType.DateTime).Value = CDate(dtDateCreated)
        End If

        If dtDateFailed.HasValue = False Then
          scCommand.Parameters.Add("@DateFailed" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateFailed" _
           , SqlDbType.DateTime).Value = CDate(dtDateFailed)
        End If

        If dtDateProcessed.HasValue = False Then
          scCommand.Parameters.Add("@DateProcessed" _
           , SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@DateProcessed" _
           , SqlDbType.DateTime).Value = CDate(dtDateProcessed)
        End If

        If strSyncedRefID Is Nothing Then
          scCommand.Parameters.Add("@SyncedRefID" _
           , SqlDbType.VarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@SyncedRefID" _
           , SqlDbType.VarChar).Value = CStr(strSyncedRefID)
        End If

        scCommand.ExecuteNonQuery()
      End Using 'scCommand

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbDataSyncs.Update: Error updating record in table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub
  ''' <summary>
  ''' Updates a record in the "DataSyncs" table.
  ''' </summary>
  Friend Shared Sub Update( _
      ByVal scConnection As SqlConnection, _
      ByVal stTransaction As SqlTransaction, _
      ByVal guidID As Guid, _
      ByVal ParamArray aspParams() As SqlParameter)

    Dim strSQL As String

    Dim strSetClauses As New List(Of String)

    Try
      ' Make sure all the start with "@" (just a sanity check)
      ' and build the set clause.
      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
        Else
          strSetClauses.Add("[" & spParam.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next spParam

      ' The SET list is built exactly as in the other ParamArray overloads, so the same naming
      ' rule and empty-list behaviour hold.
      strSQL = "UPDATE [DataSyncs] SET " _
          & String.Join(", ", strSetClauses.ToArray()) _
          & " WHERE [ID] = @ID"


      ' Joining the caller's transaction lets a partial-column update commit atomically with
      ' Insert or with other updates on the same connection.
      Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)

        scCommand.Parameters.Add("@ID" _
             , SqlDbType.UniqueIdentifier).Value = guidID

        ' The caller's parameters are attached after @ID, under the same one-collection rule as
        ' the other ParamArray overloads.
        scCommand.Parameters.AddRange(aspParams)

        scCommand.ExecuteNonQuery()
      End Using 'scCommand

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New ApplicationException("clsDbDataSyncs.Update: Error updating record in table ""DataSyncs"": " & ex.Message, ex)
    End Try

  End Sub

  ''' <summary>
  ''' Returns the first row in the table.
  ''' </summary>
  Friend Shared Function GetDataRow() As clsDrDataSyncs

    ' This stays Nothing when the query returns no rows, which is how callers see an empty table.
    Dim drDataSyncs As clsDrDataSyncs = Nothing

    ' There is no WHERE or ORDER BY, so every row is loaded into memory to return one, and because
    ' SQL Server guarantees no row order without ORDER BY, which row comes first is not fixed
    ' between calls.
    Const strSQL As String = _
        "SELECT " & _
        "[ID], " & _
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
        "[SyncedRefID] " & _
        "FROM [DataSyncs]"

    Try
      Using scConnection As New SqlConnection(g_strConnectionString)

        scConnection.Open()

        Using scCommand As New SqlCommand(strSQL, scConnection)

          Using sdaAdapter As New SqlDataAdapter(scCommand)

            ' The typed table is filled by the adapter, and the returned row is taken from it
            ' before it leaves scope.
            Using dtDataSyncs As New clsDtDataSyncs
              ' Fill uses the connection that is already open and leaves it open, matching the
              ' selected columns to the table's columns by name.
              sdaAdapter.Fill(dtDataSyncs)
              ' This guard keeps Rows(0) from throwing on an empty result.
              If dtDataSyncs.Rows.Count > 0 Then
                drDataSyncs = dtDataSyncs.Rows(0)
              End If
            End Using 'dtDataSyncs

          End Using 'sdaAdapter

        End Using 'scCommand

        scConnection.Close()

      End Using 'scConnection

    Catch ex As ThreadAbortException
      Throw
    Catch ex As Exception
      ' An empty table gives Nothing, while any database failure arrives as this exception, so
      ' callers can tell the two apart.
      Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
    End Try

    ' The row is returned after the connection has closed; Nothing means no rows were found, never
    ' an error.
    Return (drDataSyncs)

  End Function

#End Region 'Class Data Methods

End Class 'clsDbDataSyncs
