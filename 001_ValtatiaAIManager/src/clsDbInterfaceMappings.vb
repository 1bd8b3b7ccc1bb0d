Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbInterfaceMappings

	''' <summary>
	''' Insert a record in the table "InterfaceMappings" with an automatically generated ID.
	''' </summary>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	''' <returns>Inserted database value for column "ID"</returns>
	Friend Shared Function Insert(ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String) As Guid

		Try

			Const strSQL = "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc]) VALUES (@ID, @InterfaceID, @MappingTypeID, @SourceValue, @SourceDesc, @DestinationValue, @DestinationDesc)"

			' The ID is made on the client before the command runs. The caller only receives it if
			' ExecuteNonQuery succeeds; on failure the exception propagates and the generated ID
			' is lost.
			Insert = Guid.NewGuid

			'create the database connection object and open the connection
			Using scConnection As New System.Data.SqlClient.SqlConnection(g_strConnectionString)
				' Each call opens its own connection, so this insert commits on its own and is
				' never part of a transaction the caller holds elsewhere.
				scConnection.Open()
				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = Insert
					' A parameter whose Value is Nothing counts as not supplied in SqlClient and
					' the statement fails, so a missing value must be sent as DBNull.Value to
					' store SQL NULL. The same pattern repeats for every nullable column below.
					If intInterfaceID Is Nothing Then
						scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
					End If
					If intMappingTypeID Is Nothing Then
						scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
					End If
					' A Nothing string becomes NULL, but an empty string is stored as an empty
					' NVarChar, so the two stay distinct in the table.
					If strSourceValue Is Nothing Then
						scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
					End If
					If strSourceDesc Is Nothing Then
						scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
					End If
					If strDestinationValue Is Nothing Then
						scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
					End If
					If strDestinationDesc Is Nothing Then
						scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
					End If
					scCommand.ExecuteNonQuery()
				End Using
				scConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			' The bare Throw keeps a thread abort unwrapped instead of turning it into an
			' ApplicationException. This catch must stay ahead of the general Exception catch, or
			' it is never reached.
			Throw
		Catch ex As Exception
			' Every other failure is rethrown with the method and table in the message and the
			' original exception kept as InnerException. Callers catch ApplicationException, not
			' SqlException.
			Throw New ApplicationException("clsDbInterfaceMappings.Insert: Error inserting record to table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Insert a record in the table "InterfaceMappings" using a manually specified ID.
	''' </summary>
	''' <param name="guidID">Database value for column "ID"</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	Friend Shared Sub Insert(ByVal guidID As Guid, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String)

		Try

			Const strSQL = "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc]) VALUES (@ID, @InterfaceID, @MappingTypeID, @SourceValue, @SourceDesc, @DestinationValue, @DestinationDesc)"

			'create the database connection object and open the connection
			Using scConnection As New System.Data.SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					' The caller supplies the ID, and this method does not check whether a row
					' with it already exists. Any rejection comes from the database and arrives
					' wrapped in ApplicationException.
					scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
					If intInterfaceID Is Nothing Then
						scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
					End If
					If intMappingTypeID Is Nothing Then
						scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
					End If
					If strSourceValue Is Nothing Then
						scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
					End If
					If strSourceDesc Is Nothing Then
						scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
					End If
					If strDestinationValue Is Nothing Then
						scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
					End If
					If strDestinationDesc Is Nothing Then
						scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
					End If
					scCommand.ExecuteNonQuery()
				End Using
				scConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Insert: Error inserting record to table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Insert a record in the table "InterfaceMappings" with an automatically generated ID.
	''' </summary>
	''' <param name="scConnection">Open Sql connection to use for the database operation.</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	''' <returns>Inserted database value for column "ID"</returns>
	Friend Shared Function Insert(ByVal scConnection As SqlClient.SqlConnection, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String) As Guid

		Try

			Const strSQL = "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc]) VALUES (@ID, @InterfaceID, @MappingTypeID, @SourceValue, @SourceDesc, @DestinationValue, @DestinationDesc)"

			Insert = Guid.NewGuid

			' The caller owns this connection: it must already be open, and it is neither opened
			' nor closed here. No transaction is set on the command, so if the connection has a
			' pending local transaction, SqlClient refuses to run it and the transaction overload
			' must be used.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = Insert
				If intInterfaceID Is Nothing Then
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
				End If
				If intMappingTypeID Is Nothing Then
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
				End If
				If strSourceValue Is Nothing Then
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
				End If
				If strSourceDesc Is Nothing Then
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
				End If
				If strDestinationValue Is Nothing Then
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
				End If
				If strDestinationDesc Is Nothing Then
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
				End If
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Insert: Error inserting record to table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Insert a record in the table "InterfaceMappings" using a manually specified ID.
	''' </summary>
	''' <param name="scConnection">Open Sql connection to use for the database operation.</param>
	''' <param name="guidID">Database value for column "ID"</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	Friend Shared Sub Insert(ByVal scConnection As SqlClient.SqlConnection, _
	ByVal guidID As Guid, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String)

		Try

			Const strSQL = "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc]) VALUES (@ID, @InterfaceID, @MappingTypeID, @SourceValue, @SourceDesc, @DestinationValue, @DestinationDesc)"

			' Same connection rules as the overload above: it must be open, the caller closes it,
			' and no transaction is assigned.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
				If intInterfaceID Is Nothing Then
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
				End If
				If intMappingTypeID Is Nothing Then
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
				End If
				If strSourceValue Is Nothing Then
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
				End If
				If strSourceDesc Is Nothing Then
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
				End If
				If strDestinationValue Is Nothing Then
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
				End If
				If strDestinationDesc Is Nothing Then
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
				End If
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Insert: Error inserting record to table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Insert a record in the table "InterfaceMappings" with an automatically generated ID.
	''' </summary>
	''' <param name="scConnection">Open Sql connection to use for the database operation.</param>
	''' <param name="stTransaction">Sql transaction in the SQL connection to use for the operation.</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	''' <returns>Inserted database value for column "ID"</returns>
	Friend Shared Function Insert(ByVal scConnection As SqlClient.SqlConnection, _
	ByVal stTransaction As SqlClient.SqlTransaction, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String) As Guid

		Try

			Const strSQL = "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc]) VALUES (@ID, @InterfaceID, @MappingTypeID, @SourceValue, @SourceDesc, @DestinationValue, @DestinationDesc)"

			Insert = Guid.NewGuid

			' The command joins the caller's transaction, which must belong to scConnection. The
			' row stays uncommitted until the caller commits, and a rollback also discards the
			' returned ID's row.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = Insert
				If intInterfaceID Is Nothing Then
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
				End If
				If intMappingTypeID Is Nothing Then
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
				End If
				If strSourceValue Is Nothing Then
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
				End If
				If strSourceDesc Is Nothing Then
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
				End If
				If strDestinationValue Is Nothing Then
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
				End If
				If strDestinationDesc Is Nothing Then
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
				End If
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Insert: Error inserting record to table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Insert a record in the table "InterfaceMappings" using a manually specified ID.
	''' </summary>
	''' <param name="scConnection">Open Sql connection to use for the database operation.</param>
	''' <param name="stTransaction">Sql transaction in the SQL connection to use for the operation.</param>
	''' <param name="guidID">Database value for column "ID"</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	Friend Shared Sub Insert(ByVal scConnection As SqlClient.SqlConnection, _
	ByVal stTransaction As SqlClient.SqlTransaction, _
	ByVal guidID As Guid, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String)

		Try

			Const strSQL = "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc]) VALUES (@ID, @InterfaceID, @MappingTypeID, @SourceValue, @SourceDesc, @DestinationValue, @DestinationDesc)"

			' Runs inside the caller's transaction on scConnection. Commit or rollback is left to
			' the caller.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
				If intInterfaceID Is Nothing Then
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
				End If
				If intMappingTypeID Is Nothing Then
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
				End If
				If strSourceValue Is Nothing Then
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
				End If
				If strSourceDesc Is Nothing Then
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
				End If
				If strDestinationValue Is Nothing Then
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
				End If
				If strDestinationDesc Is Nothing Then
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
				End If
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Insert: Error inserting record to table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Update a record in the table "InterfaceMappings".
	''' </summary>
	''' <param name="guidID">ID of the record to update.</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	Friend Shared Sub Update(ByVal guidID As Guid, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String)

		Try

			' All six columns are overwritten. Passing Nothing for any argument sets that column
			' to NULL rather than leaving it unchanged, so partial changes go through the
			' ParamArray overload.
			Const strSQL = "UPDATE [InterfaceMappings] SET [InterfaceID] = @InterfaceID, [MappingTypeID] = @MappingTypeID, [SourceValue] = @SourceValue, [SourceDesc] = @SourceDesc, [DestinationValue] = @DestinationValue, [DestinationDesc] = @DestinationDesc WHERE [ID] = @ID"

			'create the database connection object and open the connection
			Using scConnection As New System.Data.SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
					If intInterfaceID Is Nothing Then
						scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
					End If
					If intMappingTypeID Is Nothing Then
						scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
					End If
					If strSourceValue Is Nothing Then
						scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
					End If
					If strSourceDesc Is Nothing Then
						scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
					End If
					If strDestinationValue Is Nothing Then
						scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
					End If
					If strDestinationDesc Is Nothing Then
						scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
					Else
						scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
					End If
					' If no row has this ID, zero rows are affected and no error is raised. The
					' affected-row count is not checked.
					scCommand.ExecuteNonQuery()
				End Using
				scConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Update: Error updating record in table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Update a record in the table "InterfaceMappings" with a parameterised update statement.
	''' </summary>
	''' <param name="guidID">ID of the record to update.</param>
	''' <param name="aspParams">Column names and values to update must be specified as SqlParameter objects. The form of the parameter is:<br /><code>New SqlClient.SqlParameter("@&lt;column_name&gt;", Data.SqlDbType.&lt;whatever&gt;).Value = &lt;column_value&gt;</code></param>
	Friend Shared Sub Update(ByVal guidID As Guid, _
	ByVal ParamArray aspParams() As SqlClient.SqlParameter)

		Dim strColumns As List(Of String), strSQL As String

		Try

			strColumns = New List(Of String)
			For Each scParam As SqlClient.SqlParameter In aspParams
				' Each parameter name must start with '@', because the text after it becomes the
				' column name. The exception thrown here is caught by the outer catch, so the
				' caller sees it prefixed with "clsDbInterfaceMappings.Update: Error updating
				' record...". The check runs before any connection is opened.
				If scParam.ParameterName.StartsWith("@") = False Then _
				Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & scParam.ParameterName)
				' The column name comes from the parameter name and is put into the SQL text, not
				' bound as a value, so it must exactly match a column of InterfaceMappings. For
				' example, "@SourceDesc" and "@DestinationDesc" produce "UPDATE
				' [InterfaceMappings] SET [SourceDesc] = @SourceDesc, [DestinationDesc] =
				' @DestinationDesc WHERE [ID] = @ID".
				strColumns.Add("[" & scParam.ParameterName.TrimStart("@"c) & "] = " & scParam.ParameterName)
			Next
			' With no parameters passed, the SET list is empty and the statement is invalid SQL.
			' The server rejects it, and the error comes back wrapped in ApplicationException.
			strSQL = "UPDATE [InterfaceMappings] SET " & String.Join(", ", strColumns.ToArray) & " WHERE [ID] = @ID"

			'create the database connection object and open the connection
			Using scConnection As New System.Data.SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					' "@ID" is added here for the WHERE clause, so callers must not pass a
					' parameter with that name.
					scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
					' A SqlParameter can belong to only one command's parameter collection, so the
					' objects passed in are tied to this command and must not be handed to another
					' command.
					scCommand.Parameters.AddRange(aspParams)
					' Only the listed columns change; every other column keeps its stored value. A
					' parameter value of Nothing counts as not supplied, so callers set
					' DBNull.Value to store NULL.
					scCommand.ExecuteNonQuery()
				End Using
				scConnection.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Update: Error updating record in table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Update a record in the table "InterfaceMappings".
	''' </summary>
	''' <param name="scConnection">Open Sql connection to use for the database operation.</param>
	''' <param name="guidID">ID of the record to update.</param>
	''' <param name="intInterfaceID">Database value for column "InterfaceID". Value can be NULL.</param>
	''' <param name="intMappingTypeID">Database value for column "MappingTypeID". Value can be NULL.</param>
	''' <param name="strSourceValue">Database value for column "SourceValue". Value can be NULL.</param>
	''' <param name="strSourceDesc">Database value for column "SourceDesc". Value can be NULL.</param>
	''' <param name="strDestinationValue">Database value for column "DestinationValue". Value can be NULL.</param>
	''' <param name="strDestinationDesc">Database value for column "DestinationDesc". Value can be NULL.</param>
	Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, _
	ByVal guidID As Guid, _
	ByVal intInterfaceID As Integer?, _
	ByVal intMappingTypeID As Integer?, _
	ByVal strSourceValue As String, _
	ByVal strSourceDesc As String, _
	ByVal strDestinationValue As String, _
	ByVal strDestinationDesc As String)

		Try

			Const strSQL = "UPDATE [InterfaceMappings] SET [InterfaceID] = @InterfaceID, [MappingTypeID] = @MappingTypeID, [SourceValue] = @SourceValue, [SourceDesc] = @SourceDesc, [DestinationValue] = @DestinationValue, [DestinationDesc] = @DestinationDesc WHERE [ID] = @ID"

			' The caller owns the connection and must have opened it. No transaction is assigned,
			' so with a pending local transaction on this connection SqlClient refuses the
			' command.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
				If intInterfaceID Is Nothing Then
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@InterfaceID", Data.SqlDbType.Int).Value = intInterfaceID
				End If
				If intMappingTypeID Is Nothing Then
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@MappingTypeID", Data.SqlDbType.Int).Value = intMappingTypeID
				End If
				If strSourceValue Is Nothing Then
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceValue", Data.SqlDbType.NVarChar).Value = strSourceValue
				End If
				If strSourceDesc Is Nothing Then
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceDesc", Data.SqlDbType.NVarChar).Value = strSourceDesc
				End If
				If strDestinationValue Is Nothing Then
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationValue", Data.SqlDbType.NVarChar).Value = strDestinationValue
				End If
				If strDestinationDesc Is Nothing Then
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationDesc", Data.SqlDbType.NVarChar).Value = strDestinationDesc
				End If
				' Zero affected rows, when the ID is not found, is not treated as an error.
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Update: Error updating record in table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Update a record in the table "InterfaceMappings" with a parameterised update statement.
	''' </summary>
	''' <param name="scConnection">Open Sql connection to use for the database operation.</param>
	''' <param name="guidID">ID of the record to update.</param>
	''' <param name="aspParams">Column names and values to update must be specified as SqlParameter objects. The form of the parameter is:<br /><code>New SqlClient.SqlParameter("@&lt;column_name&gt;", Data.SqlDbType.&lt;whatever&gt;).Value = &lt;column_value&gt;</code></param>
	Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, _
	ByVal guidID As Guid, _
	ByVal ParamArray aspParams() As SqlClient.SqlParameter)

		Dim strColumns As List(Of String), strSQL As String

		Try

			strColumns = New List(Of String)
			For Each scParam As SqlClient.SqlParameter In aspParams
				' Same '@' rule as the own-connection overload, checked before the command is
				' built.
				If scParam.ParameterName.StartsWith("@") = False Then _
				Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & scParam.ParameterName)
				' The name after '@' goes into the SQL text and must be an existing column.
				' "@SourceValue" becomes "[SourceValue] = @SourceValue".
				strColumns.Add("[" & scParam.ParameterName.TrimStart("@"c) & "] = " & scParam.ParameterName)
			Next
			' An empty aspParams leaves nothing after SET, and the server rejects the statement.
			strSQL = "UPDATE [InterfaceMappings] SET " & String.Join(", ", strColumns.ToArray) & " WHERE [ID] = @ID"

			' The caller owns the open connection, and no transaction is set on the command.
			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				scCommand.Parameters.Add("@ID", Data.SqlDbType.UniqueIdentifier).Value = guidID
				' "@ID" is already in the collection, and each SqlParameter can only belong to one
				' command's collection.
				scCommand.Parameters.AddRange(aspParams)
				scCommand.ExecuteNonQuery()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbInterfaceMappings.Update: Error updating record in table ""InterfaceMappings"": " & ex.Message, ex)
		End Try

	End Sub

End Class
