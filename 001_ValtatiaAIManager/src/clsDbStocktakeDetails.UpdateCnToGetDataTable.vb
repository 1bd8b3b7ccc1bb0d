' Reads and writes rows of the StocktakeDetails table through SqlClient. The Update overloads use
' a connection, and optionally a transaction, that the caller supplies and has already opened.
' They either overwrite every non-key column of the row with the given ID or set only the columns
' named by caller-built SqlParameter objects. The GetDataRow and GetDataTable methods, with their
' Sort and Like variants, each open their own connection from
' mdlDeclaration.g_strConnectionString, build a SELECT of the nine columns, fill a
' clsDtStocktakeDetails with a SqlDataAdapter and return the table or its first row. In every
' parameter-driven method, each SqlParameter's name without its '@' becomes the column name in the
' generated SQL, so names must match columns.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbStocktakeDetails

#Region " Public Methods "

    ''' <summary>
    ''' Updates a record in the table "StocktakeDetails".
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection object used to update the record.</param>
    ''' <param name="guidID">The ID of the record (Primary Key, UniqueIdentifier( 16 )).</param>
    ''' <param name="guidStocktakeID">The StocktakeID of the record (Nullable, UniqueIdentifier( 16 )).</param>
    ''' <param name="guidItemID">The ItemID of the record (Nullable, UniqueIdentifier( 16 )).</param>
    ''' <param name="strItemNumber">The ItemNumber of the record (Nullable, NVarChar( 20 )).</param>
    ''' <param name="strItemName">The ItemName of the record (Nullable, NVarChar( 60 )).</param>
    ''' <param name="decQty">The Qty of the record (Nullable, Decimal( 17, 9 )).</param>
    ''' <param name="blnIsUploaded">The IsUploaded of the record (Nullable, Bit( 1 )).</param>
    ''' <param name="dtDateCreated">The DateCreated of the record (Nullable, DateTime( 8 )).</param>
    ''' <param name="dtDateUploaded">The DateUploaded of the record (Nullable, DateTime( 8 )).</param>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid, ByVal guidStocktakeID As System.Nullable(Of System.Guid), ByVal guidItemID As System.Nullable(Of System.Guid), ByVal strItemNumber As String, ByVal strItemName As String, ByVal decQty As System.Nullable(Of Decimal), ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date))
        ' Overwrites all eight non-key columns of the row whose ID equals guidID, so a caller that
        ' wants to keep a column's current value must pass that value back in. The connection must
        ' already be open, since this method neither opens nor closes it. If no row has that ID,
        ' nothing is changed, and because the row count from ExecuteNonQuery is discarded the call
        ' still returns normally.
        Try
            Const strSqlCmdString As String = "UPDATE [StocktakeDetails] SET [StocktakeID] = @StocktakeID, [ItemID] = @ItemID, [ItemNumber] = @ItemNumber, [ItemName] = @ItemName, [Qty] = @Qty, [IsUploaded] = @IsUploaded, [DateCreated] = @DateCreated, [DateUploaded] = @DateUploaded WHERE [ID] = @ID"
            ' Without a transaction argument the command runs outside any transaction. If
            ' scConnection has an active SqlTransaction, SqlClient refuses to execute a command
            ' that is not enlisted in it, so such callers must use the transaction overload.
            Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
					' The key is bound with an explicit UniqueIdentifier type. The typed Add calls
					' below fix each parameter's SQL type instead of leaving it to be inferred
					' from the value, which also lets a DBNull value carry the right type.
					scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = CType(guidID, Object)
					' A nullable argument without a value is sent as DBNull, so the column is set
					' to SQL NULL; the same pattern repeats for every column below.
					If Not guidStocktakeID.HasValue Then
						scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = CType(guidStocktakeID, Object)
					End If
					If Not guidItemID.HasValue Then
						scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = CType(guidItemID, Object)
					End If
					' A Nothing string becomes NULL, but an empty string is not Nothing and is
					' stored as an empty string.
					If strItemNumber Is Nothing Then
						scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = CType(strItemNumber, Object)
					End If
					If strItemName Is Nothing Then
						scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = CType(strItemName, Object)
					End If
					' Precision and scale are not set on this parameter, so SqlClient takes them
					' from the decimal value itself.
					If Not decQty.HasValue Then
						scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CType(decQty, Object)
					End If
					If Not blnIsUploaded.HasValue Then
						scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = CType(blnIsUploaded, Object)
					End If
					If Not dtDateCreated.HasValue Then
						scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = CType(dtDateCreated, Object)
					End If
					If Not dtDateUploaded.HasValue Then
						scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = CType(System.DBNull.Value, Object)
					Else
						scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = CType(dtDateUploaded, Object)
					End If
					scCommand.ExecuteNonQuery()
				End Using
        Catch tex As Threading.ThreadAbortException
            ' Thread aborts are rethrown as they are, so they keep their own type instead of being
            ' wrapped by the general handler that follows.
            Throw
        Catch ex As Exception
            ' Any other failure, including a SqlException from the server, becomes an
            ' ApplicationException whose message prefixes the original text. Its InnerException
            ' keeps the original for callers that need error numbers.
            Throw New ApplicationException("clsDbStocktakeDetails.Update: Error updating record in table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates a record in the table "StocktakeDetails".
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection object used to update the record.</param>
    ''' <param name="guidID">The ID of the record (Primary Key, UniqueIdentifier( 16 )).</param>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to update.</param>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid, ByVal ParamArray aspParams() As SqlParameter)
        ' Sets only the columns named by aspParams on the row with ID guidID and leaves the others
        ' unchanged. Each name must be '@' followed by the exact column name. For example, @Qty
        ' and @IsUploaded give UPDATE [StocktakeDetails] SET [Qty] = @Qty, [IsUploaded] =
        ' @IsUploaded WHERE [ID] = @ID.
        Dim strSqlCmdString As String
        Dim aslParamsColumns As New Generic.List(Of String)

        Try
            ' At least one parameter is needed: with none the SET list is empty and the generated
            ' statement is not valid SQL, so execution fails.
            For Each spParameter As SqlParameter In aspParams
                ' The name check runs before any SQL is sent. A name such as "Qty" throws here,
                ' and because the check is inside the Try it reaches the caller wrapped in the
                ' ApplicationException below.
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                ' Only leading '@' characters are stripped to form the bracketed column name, so
                ' "@Qty" becomes "[Qty] = @Qty". The name is not checked against the table, so an
                ' unknown column is reported by the server.
                aslParamsColumns.Add("[" & spParameter.ParameterName.TrimStart(New Char() {"@"}) & "] = " & spParameter.ParameterName)
            Next

            strSqlCmdString = "UPDATE [StocktakeDetails] SET " & String.Join(", ", aslParamsColumns.ToArray) & " WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
					' This method adds @ID itself, so aspParams must not contain a parameter with
					' that name.
					scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = CType(guidID, Object)
					' AddRange attaches the caller's SqlParameter objects to this command's
					' collection, so the same instances cannot later be added to another command's
					' collection.
					scCommand.Parameters.AddRange(aspParams)
					scCommand.ExecuteNonQuery()
				End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.Update: Error updating record in table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates a record in the table "StocktakeDetails" within a transaction.
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection object used to update the record.</param>
    ''' <param name="stTransaction">The SqlTransaction object the update takes part in.</param>
    ''' <param name="guidID">The ID of the record (Primary Key, UniqueIdentifier( 16 )).</param>
    ''' <param name="guidStocktakeID">The StocktakeID of the record (Nullable, UniqueIdentifier( 16 )).</param>
    ''' <param name="guidItemID">The ItemID of the record (Nullable, UniqueIdentifier( 16 )).</param>
    ''' <param name="strItemNumber">The ItemNumber of the record (Nullable, NVarChar( 20 )).</param>
    ''' <param name="strItemName">The ItemName of the record (Nullable, NVarChar( 60 )).</param>
    ''' <param name="decQty">The Qty of the record (Nullable, Decimal( 17, 9 )).</param>
    ''' <param name="blnIsUploaded">The IsUploaded of the record (Nullable, Bit( 1 )).</param>
    ''' <param name="dtDateCreated">The DateCreated of the record (Nullable, DateTime( 8 )).</param>
    ''' <param name="dtDateUploaded">The DateUploaded of the record (Nullable, DateTime( 8 )).</param>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid, ByVal guidStocktakeID As System.Nullable(Of System.Guid), ByVal guidItemID As System.Nullable(Of System.Guid), ByVal strItemNumber As String, ByVal strItemName As String, ByVal decQty As System.Nullable(Of Decimal), ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date))
        ' Performs the same full-row overwrite as the non-transaction overload, but the change
        ' becomes permanent only when the caller commits stTransaction and is undone if it is
        ' rolled back.
        Try
            Const strSqlCmdString As String = "UPDATE [StocktakeDetails] SET [StocktakeID] = @StocktakeID, [ItemID] = @ItemID, [ItemNumber] = @ItemNumber, [ItemName] = @ItemName, [Qty] = @Qty, [IsUploaded] = @IsUploaded, [DateCreated] = @DateCreated, [DateUploaded] = @DateUploaded WHERE [ID] = @ID"
            ' The SqlTransaction must have been started on this same scConnection, which must be
            ' open.
            Using scCommand As New SqlCommand(strSqlCmdString, scConnection, stTransaction)
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = CType(guidID, Object)
                ' Null handling matches the non-transaction overload: each missing value is sent
                ' as DBNull.
                If Not guidStocktakeID.HasValue Then
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@StocktakeID", SqlDbType.UniqueIdentifier).Value = CType(guidStocktakeID, Object)
                End If
                If Not guidItemID.HasValue Then
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@ItemID", SqlDbType.UniqueIdentifier).Value = CType(guidItemID, Object)
                End If
                If strItemNumber Is Nothing Then
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@ItemNumber", SqlDbType.NVarChar).Value = CType(strItemNumber, Object)
                End If
                If strItemName Is Nothing Then
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@ItemName", SqlDbType.NVarChar).Value = CType(strItemName, Object)
                End If
                If Not decQty.HasValue Then
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@Qty", SqlDbType.Decimal).Value = CType(decQty, Object)
                End If
                If Not blnIsUploaded.HasValue Then
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = CType(blnIsUploaded, Object)
                End If
                If Not dtDateCreated.HasValue Then
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = CType(dtDateCreated, Object)
                End If
                If Not dtDateUploaded.HasValue Then
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = CType(System.DBNull.Value, Object)
                Else
                    scCommand.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = CType(dtDateUploaded, Object)
                End If
                scCommand.ExecuteNonQuery()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapping the error does not roll back stTransaction; the caller still decides
            ' whether to roll back or commit after catching this.
            Throw New ApplicationException("clsDbStocktakeDetails.Update: Error updating record in table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates a record in the table "StocktakeDetails" within a transaction.
    ''' </summary>
    ''' <param name="scConnection">The SqlConnection object used to update the record.</param>
    ''' <param name="stTransaction">The SqlTransaction object the update takes part in.</param>
    ''' <param name="guidID">The ID of the record (Primary Key, UniqueIdentifier( 16 )).</param>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to update.</param>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid, ByVal ParamArray aspParams() As SqlParameter)
        ' Performs a partial update inside the caller's transaction. The SET list is built exactly
        ' as in the non-transaction partial overload, so the same naming and
        ' at-least-one-parameter rules apply.
        Dim strSqlCmdString As String
        Dim aslParamsColumns As New Generic.List(Of String)

        Try
            For Each spParameter As SqlParameter In aspParams
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                ' TrimStart removes only leading '@' characters.
                aslParamsColumns.Add("[" & spParameter.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next

            ' With parameters @ItemNumber and @ItemName the statement reads UPDATE
            ' [StocktakeDetails] SET [ItemNumber] = @ItemNumber, [ItemName] = @ItemName WHERE [ID]
            ' = @ID.
            strSqlCmdString = "UPDATE [StocktakeDetails] SET " & String.Join(", ", aslParamsColumns.ToArray) & " WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSqlCmdString, scConnection, stTransaction)
                scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = CType(guidID, Object)
                ' As in the non-transaction overload, the caller's parameters become attached to
                ' this command's collection and must not include @ID.
                scCommand.Parameters.AddRange(aspParams)
                scCommand.ExecuteNonQuery()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' A failure leaves stTransaction open; rolling back is left to the caller.
            Throw New ApplicationException("clsDbStocktakeDetails.Update: Error updating record in table ""StocktakeDetails"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first record of the table "StocktakeDetails".
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrStocktakeDetails
        ' Stays Nothing, which is what the caller receives, when the table has no rows.
        Dim drResult As clsDrStocktakeDetails = Nothing

        Try
            ' There is no WHERE or ORDER BY, so the whole table is read and the server decides
            ' which row comes first. Callers should not rely on getting a particular row.
            Dim strSqlCmdString As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            ' Each read opens its own connection from the shared connection string, separate from
            ' any connection or transaction a caller holds.
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        ' The rows are loaded into a typed clsDtStocktakeDetails so that Rows(0)
                        ' can be cast to the typed row class clsDrStocktakeDetails.
                        Using dtTable As New clsDtStocktakeDetails
                            sdaAdapter.Fill(dtTable)
                            ' The Count check keeps Rows(0) from throwing on an empty table. Only
                            ' the first filled row is returned; the rest are discarded.
                            If dtTable.Rows.Count > 0 Then drResult = CType(dtTable.Rows(0), clsDrStocktakeDetails)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return drResult
    End Function

    ''' <summary>
    ''' Returns the first record of the table "StocktakeDetails" whose columns equal the given parameters.
    ''' </summary>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to filter by.</param>
    Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlParameter) As clsDrStocktakeDetails
        ' Returns the first row whose columns equal every parameter value, with the conditions
        ' combined by AND. With no parameters it behaves like the parameterless GetDataRow.
        Dim drResult As clsDrStocktakeDetails = Nothing

        Try
            Dim strSqlCmdString As String
            Dim spParameter As SqlParameter
            Dim aslParamsColumns As New Generic.List(Of String)

            strSqlCmdString = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            For Each spParameter In aspParams
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                ' Trim strips '@' from both ends of the name, so "@ItemID" becomes "[ItemID] =
                ' @ItemID".
                aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            ' For example, parameters @StocktakeID and @IsUploaded produce WHERE [StocktakeID] =
            ' @StocktakeID AND [IsUploaded] = @IsUploaded. A DBNull value is compared with =, and
            ' under SQL Server's default null handling it matches no rows.
            If aslParamsColumns.Count > 0 Then strSqlCmdString = strSqlCmdString & " WHERE " & Join(aslParamsColumns.ToArray, " AND ")

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    ' The parameters are bound after the text is built, so every placeholder in
                    ' the WHERE clause has a value. They become attached to this command and
                    ' cannot be added to another one.
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        Using dtTable As New clsDtStocktakeDetails
                            sdaAdapter.Fill(dtTable)
                            ' Only the first matching row is kept, in whatever order the server
                            ' produced the rows; Nothing means no row matched.
                            If dtTable.Rows.Count > 0 Then drResult = CType(dtTable.Rows(0), clsDrStocktakeDetails)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return drResult
    End Function

    ''' <summary>
    ''' Returns the first record of the table "StocktakeDetails" matching the given parameters; string values are compared with LIKE.
    ''' </summary>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to filter by.</param>
    Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlParameter) As clsDrStocktakeDetails
        ' Works like GetDataRow with parameters, except that string-valued parameters are matched
        ' with LIKE, so the caller puts any % or _ wildcards inside the value.
        Dim drResult As clsDrStocktakeDetails = Nothing

        Try
            Dim strSqlCmdString As String
            Dim spParameter As SqlParameter
            Dim aslParamsColumns As New Generic.List(Of String)

            strSqlCmdString = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            For Each spParameter In aspParams
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                ' The operator depends on the runtime type of Value: a String gives [Col] LIKE
                ' @Col, and any other type, including DBNull, gives [Col] = @Col. For example,
                ' @ItemName set to "Bolt%" and @IsUploaded set to False give WHERE [ItemName] LIKE
                ' @ItemName AND [IsUploaded] = @IsUploaded.
                If TypeOf spParameter.Value Is String Then
                    ' A string without wildcards acts as an exact match for ordinary text under
                    ' LIKE. A literal % or _ in the searched data must be escaped by the caller.
                    aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParameter.ParameterName)
                Else
                    aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
                End If
            Next
            If aslParamsColumns.Count > 0 Then strSqlCmdString = strSqlCmdString & " WHERE " & Join(aslParamsColumns.ToArray, " AND ")

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        Using dtTable As New clsDtStocktakeDetails
                            sdaAdapter.Fill(dtTable)
                            ' Returns Nothing when no row matches; when several rows match, the
                            ' first one the server returned is kept.
                            If dtTable.Rows.Count > 0 Then drResult = CType(dtTable.Rows(0), clsDrStocktakeDetails)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return drResult
    End Function

    ''' <summary>
    ''' Returns the record of the table "StocktakeDetails" with the given ID.
    ''' </summary>
    ''' <param name="guidID">The ID of the record (Primary Key, UniqueIdentifier( 16 )).</param>
    Friend Shared Function GetDataRow(ByVal guidID As System.Guid) As clsDrStocktakeDetails
        ' Looks up a single row by primary key. At most one row can match, so the result is that
        ' row or Nothing.
        Dim drResult As clsDrStocktakeDetails = Nothing

        Try
            Dim strSqlCmdString As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] WHERE [ID] = @ID"
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    ' Unlike the Update methods, this uses AddWithValue, which infers the SQL type
                    ' from the boxed Guid as UniqueIdentifier.
                    scCommand.Parameters.AddWithValue("@ID", CType(guidID, Object))
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        Using dtTable As New clsDtStocktakeDetails
                            sdaAdapter.Fill(dtTable)
                            If dtTable.Rows.Count > 0 Then drResult = CType(dtTable.Rows(0), clsDrStocktakeDetails)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataRow: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return drResult
    End Function

    ''' <summary>
    ''' Returns all records of the table "StocktakeDetails".
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtStocktakeDetails
        ' Returns every row of the table in a new clsDtStocktakeDetails, in the order the server
        ' returns them. When the table has no rows the result is an empty table, not Nothing.
        Dim dtResult As clsDtStocktakeDetails

        Try
            Dim strSqlCmdString As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        ' The table is created outside a Using block because it is handed to the
                        ' caller, who is then responsible for disposing it.
                        dtResult = New clsDtStocktakeDetails
                        ' Fill appends the query's rows to the typed table, creating one typed row
                        ' per record.
                        sdaAdapter.Fill(dtResult)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return dtResult
    End Function

    ''' <summary>
    ''' Returns all records of the table "StocktakeDetails", sorted.
    ''' </summary>
    ''' <param name="strOrderBy">The ORDER BY clause of the query.</param>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtStocktakeDetails
        ' Same as GetDataTable, but strOrderBy is appended after ORDER BY exactly as given. It
        ' must be a complete, non-empty SQL sort list such as "[ItemNumber], [DateCreated] DESC".
        ' An empty string leaves nothing after ORDER BY and the query fails.
        Dim dtResult As clsDtStocktakeDetails

        Try
            Dim strSqlCmdString As String = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails] ORDER BY " & strOrderBy
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dtResult = New clsDtStocktakeDetails
                        sdaAdapter.Fill(dtResult)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return dtResult
    End Function

    ''' <summary>
    ''' Returns the records of the table "StocktakeDetails" whose columns equal the given parameters.
    ''' </summary>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to filter by.</param>
    Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        ' Returns all rows whose columns equal every parameter value, combined with AND. With no
        ' parameters the WHERE clause is left out and the whole table is returned.
        Dim dtResult As clsDtStocktakeDetails

        Try
            Dim strSqlCmdString As String
            Dim spParameter As SqlParameter
            Dim aslParamsColumns As New Generic.List(Of String)

            strSqlCmdString = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            For Each spParameter In aspParams
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            ' For example, a single @StocktakeID parameter gives ... FROM [StocktakeDetails] WHERE
            ' [StocktakeID] = @StocktakeID, which returns every row with that StocktakeID value.
            If aslParamsColumns.Count > 0 Then strSqlCmdString = strSqlCmdString & " WHERE " & Join(aslParamsColumns.ToArray, " AND ")

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    ' Binding follows the same rules as the other parameter methods: names must
                    ' match columns, and this command takes over the parameter objects.
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dtResult = New clsDtStocktakeDetails
                        sdaAdapter.Fill(dtResult)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return dtResult
    End Function

    ''' <summary>
    ''' Returns the records of the table "StocktakeDetails" whose columns equal the given parameters, sorted.
    ''' </summary>
    ''' <param name="strOrderBy">The ORDER BY clause of the query.</param>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to filter by.</param>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        ' Builds the filter as GetDataTable with parameters does, then puts ORDER BY after the
        ' optional WHERE clause, the order SQL requires.
        Dim dtResult As clsDtStocktakeDetails

        Try
            Dim strSqlCmdString As String
            Dim spParameter As SqlParameter
            Dim aslParamsColumns As New Generic.List(Of String)

            strSqlCmdString = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            For Each spParameter In aspParams
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
            Next
            If aslParamsColumns.Count > 0 Then strSqlCmdString = strSqlCmdString & " WHERE " & Join(aslParamsColumns.ToArray, " AND ")
            ' With @IsUploaded set to False and strOrderBy set to "[DateCreated]", the statement
            ' ends WHERE [IsUploaded] = @IsUploaded ORDER BY [DateCreated]. strOrderBy must not be
            ' empty, as in the parameterless sort overload.
            strSqlCmdString = strSqlCmdString & " ORDER BY " & strOrderBy

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dtResult = New clsDtStocktakeDetails
                        sdaAdapter.Fill(dtResult)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return dtResult
    End Function

    ''' <summary>
    ''' Returns the records of the table "StocktakeDetails" matching the given parameters; string values are compared with LIKE.
    ''' </summary>
    ''' <param name="aspParams">Any number of SqlParameter objects containing values to filter by.</param>
    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlParameter) As clsDtStocktakeDetails
        ' Returns every row that matches all parameters, using LIKE for String values and = for
        ' everything else. This lets a caller combine a pattern on ItemName with an exact
        ' StocktakeID.
        Dim dtResult As clsDtStocktakeDetails

        Try
            Dim strSqlCmdString As String
            Dim spParameter As SqlParameter
            Dim aslParamsColumns As New Generic.List(Of String)

            strSqlCmdString = "SELECT [ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty], [IsUploaded], [DateCreated], [DateUploaded] FROM [StocktakeDetails]"
            For Each spParameter In aspParams
                If Not spParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
                ' The test looks at the value's type, not the parameter's SqlDbType, so an
                ' NVarChar parameter holding DBNull is compared with = rather than LIKE.
                If TypeOf spParameter.Value Is String Then
                    aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParameter.ParameterName)
                Else
                    aslParamsColumns.Add("[" & spParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParameter.ParameterName)
                End If
            Next
            ' Conditions are joined with AND, so each added parameter narrows the result; with no
            ' parameters the whole table is returned.
            If aslParamsColumns.Count > 0 Then strSqlCmdString = strSqlCmdString & " WHERE " & Join(aslParamsColumns.ToArray, " AND ")

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
                scConnection.Open()
                Using scCommand As New SqlCommand(strSqlCmdString, scConnection)
                    scCommand.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(scCommand)
                        dtResult = New clsDtStocktakeDetails
                        ' As with GetDataTable, the returned table belongs to the caller and is
                        ' empty rather than Nothing when no row matches.
                        sdaAdapter.Fill(dtResult)
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch tex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbStocktakeDetails.GetDataTable: Error retrieving data from table ""StocktakeDetails"": " & ex.Message, ex)
        End Try

        Return dtResult
    End Function

#End Region

End Class
