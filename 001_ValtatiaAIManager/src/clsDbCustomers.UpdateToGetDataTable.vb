' Reads and writes rows of the Customers table through ADO.NET, returning results in the typed
' clsDtCustomers table and clsDrCustomers row. Overloads without a connection argument open their
' own from g_strConnectionString and close it before returning. Overloads that take a
' SqlConnection, optionally with a SqlTransaction, use it as given and leave opening, committing
' and closing to the caller. The ParamArray overloads take column names from the SqlParameter
' names by stripping the leading '@', so each parameter both names a column and carries its value,
' and these are joined into SET or WHERE clauses. Every method rethrows ThreadAbortException
' unchanged and wraps any other exception in an ApplicationException that keeps the original as
' its inner exception.
Partial Friend NotInheritable Class clsDbCustomers
	''' <summary>
	''' Updates only the columns named by aspParams in the row whose ID equals guidID, on a
	''' connection this method opens and closes itself.
	''' </summary>
	Friend Shared Sub Update(guidID As Guid, ParamArray aspParams() As SqlClient.SqlParameter)
		Dim strSQL As String

		Try
			With New List(Of String)
				' Each parameter name becomes both column and placeholder: @FirstName and @Suburb
				' give "UPDATE [Customers] SET [FirstName] = @FirstName, [Suburb] = @Suburb WHERE
				' [ID] = @ID".
				For Each sp As SqlClient.SqlParameter In aspParams
					' The name is copied verbatim into the SQL as the placeholder, so it must
					' carry the '@'; rejecting it here fails before any connection is opened.
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					.Add("[" & sp.ParameterName.TrimStart("@"c) & "] = " & sp.ParameterName)
				Next

				strSQL = "UPDATE [" & "Customers" & "] SET " & String.Join(", ", .ToArray) & " WHERE [" & "ID" & "] = @ID"
			End With

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					' The key is explicitly typed as uniqueidentifier, while the caller's
					' parameters keep whatever type and value they were built with.
					scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					scCommand.Parameters.AddRange(aspParams)
					scCommand.ExecuteNonQuery()
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.Update: Error updating record in table ""Customers"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Overwrites all ten data columns of the row with ID guidID on a connection the caller
	''' supplies already open; this method neither opens nor closes it.
	''' </summary>
	Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal guidID As Guid, ByVal strCustomerNumber As String, ByVal strCompanyName As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal blnIsIndividual As Boolean?, ByVal strAddress As String, ByVal strSuburb As String, ByVal strState As String, ByVal strPostCode As String, ByVal strCountry As String)
		Dim strSQL As String

		Try
			strSQL = "UPDATE [Customers] SET [CustomerNumber] = @CustomerNumber, [CompanyName] = @CompanyName, [FirstName] = @FirstName, [LastName] = @LastName, [IsIndividual] = @IsIndividual, [Address] = @Address, [Suburb] = @Suburb, [State] = @State, [PostCode] = @PostCode, [Country] = @Country WHERE [ID] = @ID"

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				With scCommand
					.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					' Nothing is sent as DBNull.Value because ADO.NET treats a parameter whose
					' Value is Nothing as not supplied. A Nothing argument therefore stores NULL
					' in that column rather than leaving it unchanged.
					If strCustomerNumber Is Nothing Then
						.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber
					End If
					If strCompanyName Is Nothing Then
						.Parameters.Add("@CompanyName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@CompanyName", SqlDbType.NVarChar).Value = strCompanyName
					End If
					If strFirstName Is Nothing Then
						.Parameters.Add("@FirstName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@FirstName", SqlDbType.NVarChar).Value = strFirstName
					End If
					If strLastName Is Nothing Then
						.Parameters.Add("@LastName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@LastName", SqlDbType.NVarChar).Value = strLastName
					End If
					' The nullable Boolean follows the same rule: with no value the bit column is
					' set to NULL, otherwise to True or False.
					If Not blnIsIndividual.HasValue Then
						.Parameters.Add("@IsIndividual", SqlDbType.Bit).Value = DBNull.Value
					Else
						.Parameters.Add("@IsIndividual", SqlDbType.Bit).Value = blnIsIndividual
					End If
					If strAddress Is Nothing Then
						.Parameters.Add("@Address", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@Address", SqlDbType.NVarChar).Value = strAddress
					End If
					If strSuburb Is Nothing Then
						.Parameters.Add("@Suburb", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@Suburb", SqlDbType.NVarChar).Value = strSuburb
					End If
					If strState Is Nothing Then
						.Parameters.Add("@State", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@State", SqlDbType.NVarChar).Value = strState
					End If
					If strPostCode Is Nothing Then
						.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = strPostCode
					End If
					If strCountry Is Nothing Then
						.Parameters.Add("@Country", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@Country", SqlDbType.NVarChar).Value = strCountry
					End If

					' The affected-row count is discarded, so an ID that matches no row completes
					' without error.
					.ExecuteNonQuery()
				End With
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.Update: Error updating record in table ""Customers"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Same column-list update as the first overload, but it runs on an open connection supplied by
	''' the caller, so several calls can share one connection.
	''' </summary>
	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, guidID As Guid, ParamArray aspParams() As SqlClient.SqlParameter)
		Dim strSQL As String

		Try
			With New List(Of String)
				For Each sp As SqlClient.SqlParameter In aspParams
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					.Add("[" & sp.ParameterName.TrimStart("@"c) & "] = " & sp.ParameterName)
				Next

				strSQL = "UPDATE [" & "Customers" & "] SET " & String.Join(", ", .ToArray) & " WHERE [" & "ID" & "] = @ID"
			End With

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
				scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				scCommand.Parameters.AddRange(aspParams)
				scCommand.ExecuteNonQuery()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.Update: Error updating record in table ""Customers"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Full ten-column update enlisted in stTransaction. When the connection has a pending local
	''' transaction, SqlCommand must be given it or execution fails, and commit or rollback stays
	''' with the caller.
	''' </summary>
	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, stTransaction As SqlClient.SqlTransaction, guidID As Guid, strCustomerNumber As String, strCompanyName As String, strFirstName As String, strLastName As String, blnIsIndividual As Boolean?, strAddress As String, strSuburb As String, strState As String, strPostCode As String, strCountry As String)
		Dim strSQL As String

		Try
			strSQL = "UPDATE [Customers] SET [CustomerNumber] = @CustomerNumber, [CompanyName] = @CompanyName, [FirstName] = @FirstName, [LastName] = @LastName, [IsIndividual] = @IsIndividual, [Address] = @Address, [Suburb] = @Suburb, [State] = @State, [PostCode] = @PostCode, [Country] = @Country WHERE [ID] = @ID"

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				With scCommand
					.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
					If strCustomerNumber Is Nothing Then
						.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber
					End If
					If strCompanyName Is Nothing Then
						.Parameters.Add("@CompanyName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@CompanyName", SqlDbType.NVarChar).Value = strCompanyName
					End If
					If strFirstName Is Nothing Then
						.Parameters.Add("@FirstName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@FirstName", SqlDbType.NVarChar).Value = strFirstName
					End If
					If strLastName Is Nothing Then
						.Parameters.Add("@LastName", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@LastName", SqlDbType.NVarChar).Value = strLastName
					End If
					If Not blnIsIndividual.HasValue Then
						.Parameters.Add("@IsIndividual", SqlDbType.Bit).Value = DBNull.Value
					Else
						.Parameters.Add("@IsIndividual", SqlDbType.Bit).Value = blnIsIndividual
					End If
					If strAddress Is Nothing Then
						.Parameters.Add("@Address", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@Address", SqlDbType.NVarChar).Value = strAddress
					End If
					If strSuburb Is Nothing Then
						.Parameters.Add("@Suburb", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@Suburb", SqlDbType.NVarChar).Value = strSuburb
					End If
					If strState Is Nothing Then
						.Parameters.Add("@State", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@State", SqlDbType.NVarChar).Value = strState
					End If
					If strPostCode Is Nothing Then
						.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@PostCode", SqlDbType.NVarChar).Value = strPostCode
					End If
					If strCountry Is Nothing Then
						.Parameters.Add("@Country", SqlDbType.NVarChar).Value = DBNull.Value
					Else
						.Parameters.Add("@Country", SqlDbType.NVarChar).Value = strCountry
					End If

					.ExecuteNonQuery()
				End With
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.Update: Error updating record in table ""Customers"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Column-list update on the caller's connection and transaction. The statement is built before
	''' the command, so a bad parameter name throws before anything executes.
	''' </summary>
	Friend Shared Sub Update(scConnection As SqlClient.SqlConnection, stTransaction As SqlClient.SqlTransaction, guidID As Guid, ParamArray aspParams() As SqlClient.SqlParameter)
		Dim strSQL As String

		Try
			With New List(Of String)
				For Each sp As SqlClient.SqlParameter In aspParams
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					.Add("[" & sp.ParameterName.TrimStart("@"c) & "] = " & sp.ParameterName)
				Next

				strSQL = "UPDATE [" & "Customers" & "] SET " & String.Join(", ", .ToArray) & " WHERE [" & "ID" & "] = @ID"
			End With

			Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				scCommand.Parameters.AddRange(aspParams)
				scCommand.ExecuteNonQuery()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.Update: Error updating record in table ""Customers"": " & ex.Message, ex)
		End Try
	End Sub

	''' <summary>
	''' Returns the first row produced by the unfiltered SELECT, or Nothing when the table is empty.
	''' No ORDER BY is given, so the server decides which row comes first.
	''' </summary>
	Friend Shared Function GetDataRow() As clsDrCustomers
		Dim drReturn As clsDrCustomers = Nothing

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						' The whole result is filled into a typed clsDtCustomers and only row 0 is
						' kept; the cast relies on that table producing clsDrCustomers rows.
						Using dtCustomers As New clsDtCustomers
							sdaAdapter.Fill(dtCustomers)

							If dtCustomers.Rows.Count > 0 Then drReturn = CType(dtCustomers.Rows(index:=0), clsDrCustomers)
						End Using
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		' Nothing means no row was found; failures throw instead of returning Nothing.
		Return drReturn
	End Function

	''' <summary>
	''' Returns the first row that equals every parameter, or Nothing if none does.
	''' </summary>
	Friend Shared Function GetDataRow(ParamArray aspParams() As SqlClient.SqlParameter) As clsDrCustomers
		Dim drReturn As clsDrCustomers = Nothing

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"

			With New List(Of String)
				' Conditions are ANDed: @State and @Country give "WHERE [State] = @State AND
				' [Country] = @Country".
				For Each sp As SqlClient.SqlParameter In aspParams
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
				Next

				' The WHERE clause is added only when at least one condition exists, so an empty
				' ParamArray yields valid SQL with no filter.
				If .Count > 0 Then strSQL &= " WHERE " & Join(.ToArray, " AND ")
			End With

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					' The same parameter objects supply the values for the placeholders built
					' above, so their names match the placeholders by construction.
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						Using dtCustomers As New clsDtCustomers
							sdaAdapter.Fill(dtCustomers)

							If dtCustomers.Rows.Count > 0 Then drReturn = CType(dtCustomers.Rows(index:=0), clsDrCustomers)
						End Using
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return drReturn
	End Function

	''' <summary>
	''' Like the filtered GetDataRow, but string-valued parameters are compared with LIKE, so the
	''' caller puts any '%' or '_' wildcards in the value itself.
	''' </summary>
	Friend Shared Function GetDataRowLike(ParamArray aspParams() As SqlClient.SqlParameter) As clsDrCustomers
		Dim drReturn As clsDrCustomers = Nothing

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"

			With New List(Of String)
				For Each sp As SqlClient.SqlParameter In aspParams
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					' The operator is chosen by the runtime type of Value: @LastName = "Sm%" and
					' @IsIndividual = True give "[LastName] LIKE @LastName AND [IsIndividual] =
					' @IsIndividual". A DBNull value is not a String, so it falls to '='.
					If TypeOf sp.Value Is String Then
						.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
					Else
						.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
					End If
				Next

				If .Count > 0 Then strSQL &= " WHERE " & Join(.ToArray, " AND ")
			End With

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						Using dtCustomers As New clsDtCustomers
							sdaAdapter.Fill(dtCustomers)

							If dtCustomers.Rows.Count > 0 Then drReturn = CType(dtCustomers.Rows(index:=0), clsDrCustomers)
						End Using
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return drReturn
	End Function

	''' <summary>
	''' Looks up one customer by primary key and returns Nothing when no row has that ID.
	''' </summary>
	Friend Shared Function GetDataRow(guidID As Guid) As clsDrCustomers
		Dim drReturn As clsDrCustomers = Nothing

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] WHERE [ID] = @ID"

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					' AddWithValue infers uniqueidentifier from the Guid type, which matches the
					' explicit typing used for @ID in Update.
					scCommand.Parameters.AddWithValue("@ID", guidID)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						Using dtCustomers As New clsDtCustomers
							sdaAdapter.Fill(dtCustomers)

							If dtCustomers.Rows.Count > 0 Then drReturn = CType(dtCustomers.Rows(index:=0), clsDrCustomers)
						End Using
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataRow: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return drReturn
	End Function

	''' <summary>
	''' Returns every Customers row in a new typed table that the caller owns; an empty table gives
	''' zero rows, not Nothing.
	''' </summary>
	Friend Shared Function GetDataTable() As clsDtCustomers
		Dim dtReturn As clsDtCustomers

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						' The table is created inside the adapter block but is not wrapped in
						' Using, so it outlives the method for the caller to use and dispose.
						dtReturn = New clsDtCustomers
						sdaAdapter.Fill(dtReturn)
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtReturn
	End Function

	''' <summary>
	''' Returns all rows in the order given by strOrderBy. ORDER BY cannot take SQL parameters, so
	''' the expression is concatenated into the SQL text.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtCustomers
		Dim dtReturn As clsDtCustomers

		Try
			' The pattern allows only word characters, whitespace, commas, square brackets and
			' dots. "[LastName] DESC, [FirstName]" passes, but any quote, semicolon, parenthesis
			' or dash is rejected before a connection opens. The check is skipped when strOrderBy
			' is Nothing.
			If strOrderBy IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\s,\[\]\.]*$") Then Throw New ApplicationException("Invalid sort expression: " & strOrderBy)

			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers] ORDER BY " & strOrderBy

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						dtReturn = New clsDtCustomers
						sdaAdapter.Fill(dtReturn)
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtReturn
	End Function

	''' <summary>
	''' Returns all rows equal to every parameter. With no parameters the WHERE clause is left out
	''' and the whole table is returned.
	''' </summary>
	Friend Shared Function GetDataTable(ParamArray aspParams() As SqlClient.SqlParameter) As clsDtCustomers
		Dim dtReturn As clsDtCustomers

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"

			With New List(Of String)
				For Each sp As SqlClient.SqlParameter In aspParams
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
				Next

				If .Count > 0 Then strSQL &= " WHERE " & Join(.ToArray, " AND ")
			End With

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						dtReturn = New clsDtCustomers
						sdaAdapter.Fill(dtReturn)
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtReturn
	End Function

	''' <summary>
	''' Combines equality filtering with sorting; the WHERE clause is assembled first because ORDER
	''' BY must follow it in the statement.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ParamArray aspParams() As SqlClient.SqlParameter) As clsDtCustomers
		Dim dtReturn As clsDtCustomers

		Try
			Dim strSQL As String = "SELECT [ID], [CustomerNumber], [CompanyName], [FirstName], [LastName], [IsIndividual], [Address], [Suburb], [State], [PostCode], [Country] FROM [Customers]"

			With New List(Of String)
				For Each sp As SqlClient.SqlParameter In aspParams
					If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
					.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
				Next

				If .Count > 0 Then strSQL &= " WHERE " & Join(.ToArray, " AND ")
			End With

			' The sort expression goes through the same pattern check as the unfiltered overload,
			' after the filter parameter names have been checked.
			If strOrderBy IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\s,\[\]\.]*$") Then Throw New ApplicationException("Invalid sort expression: " & strOrderBy)

			' With @State and "[LastName]", the finished statement ends "WHERE [State] = @State
			' ORDER BY [LastName]".
			strSQL &= " ORDER BY " & strOrderBy

			Using scConnection As New SqlClient.SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
					' Parameters are attached only after the text is final; the ORDER BY part
					' contains no placeholders, so only the filter values are bound.
					scCommand.Parameters.AddRange(aspParams)
					Using sdaAdapter As New SqlClient.SqlDataAdapter(scCommand)
						dtReturn = New clsDtCustomers
						sdaAdapter.Fill(dtReturn)
					End Using
				End Using

				scConnection.Close()
			End Using
		Catch ex As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbCustomers.GetDataTable: Error retrieving data from table ""Customers"": " & ex.Message, ex)
		End Try

		Return dtReturn
	End Function

End Class
