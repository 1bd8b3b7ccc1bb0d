' Reads and updates rows of the InterfaceMappings table in SQL Server and hands them back as the
' typed clsDtInterfaceMappings, clsDrInterfaceMappings and clsDsInterfaceMappings objects. Both
' Update overloads run on a connection and transaction that the caller supplies, so opening,
' committing and rolling back stay with the caller. Every read opens its own connection from
' mdlDeclaration.g_strConnectionString and closes it before returning. The ParamArray overloads
' turn each SqlParameter name into a column name, so a parameter called @SourceValue filters or
' sets [SourceValue] while its value still travels as a real parameter. Each method lets
' ThreadAbortException pass unchanged and wraps any other failure in an ApplicationException that
' names the method and keeps the original as its inner exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbInterfaceMappings
	
	''' <summary>
	''' Overwrites all six data columns of the row whose ID equals guidID, inside stTransaction on
	''' scConnection, which must already be open. A Nothing integer or string is written as SQL
	''' NULL, so this overload cannot leave a column as it was; the ParamArray overload touches only
	''' the columns it is given.
	''' </summary>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid, ByVal intInterfaceID As System.Nullable(Of Integer), ByVal intMappingTypeID As System.Nullable(Of Integer), ByVal strSourceValue As String, ByVal strSourceDesc As String, ByVal strDestinationValue As String, ByVal strDestinationDesc As String)
		
		Try
			
			Dim strSQLCmd As String
			
			' Column values go in as parameters rather than as text in the statement, so quotes or
			' other special characters in the strings need no escaping.
			strSQLCmd = "UPDATE [InterfaceMappings] SET [InterfaceID] = @InterfaceID, [MappingTypeID] = @MappingTypeID, [SourceValue] = @SourceValue, [SourceDesc] = @SourceDesc, [DestinationValue] = @DestinationValue, [DestinationDesc] = @DestinationDesc WHERE [ID] = @ID"
			' Passing stTransaction ties the command to the caller's transaction; SqlClient
			' refuses to run a command without it while its connection has a pending local
			' transaction.
			Using scCommand As New SqlCommand(strSQLCmd, scConnection, stTransaction)
				
				scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				' A Nullable without a value cannot be sent as Nothing, because SqlClient treats a
				' Nothing Value as a parameter that was never supplied; DBNull.Value makes the
				' server receive NULL instead. For example, intInterfaceID = Nothing stores NULL
				' in [InterfaceID].
				If Not intInterfaceID.HasValue Then
					scCommand.Parameters.Add("@InterfaceID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					scCommand.Parameters.Add("@InterfaceID", SqlDbType.Int).Value = intInterfaceID
				End If
				If Not intMappingTypeID.HasValue Then
					scCommand.Parameters.Add("@MappingTypeID", SqlDbType.Int).Value = System.DBNull.Value
				Else
					scCommand.Parameters.Add("@MappingTypeID", SqlDbType.Int).Value = intMappingTypeID
				End If
				' Only Nothing becomes NULL; an empty string is stored as an empty string.
				If strSourceValue Is Nothing Then
					scCommand.Parameters.Add("@SourceValue", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceValue", SqlDbType.NVarChar).Value = strSourceValue
				End If
				If strSourceDesc Is Nothing Then
					scCommand.Parameters.Add("@SourceDesc", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					scCommand.Parameters.Add("@SourceDesc", SqlDbType.NVarChar).Value = strSourceDesc
				End If
				If strDestinationValue Is Nothing Then
					scCommand.Parameters.Add("@DestinationValue", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationValue", SqlDbType.NVarChar).Value = strDestinationValue
				End If
				If strDestinationDesc Is Nothing Then
					scCommand.Parameters.Add("@DestinationDesc", SqlDbType.NVarChar).Value = System.DBNull.Value
				Else
					scCommand.Parameters.Add("@DestinationDesc", SqlDbType.NVarChar).Value = strDestinationDesc
				End If
				
				' The affected row count is not checked, so a guidID that matches no row returns
				' without error and changes nothing.
				scCommand.ExecuteNonQuery()
				
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			' Rethrown as is, so a thread abort keeps its own type and is not wrapped in the
			' ApplicationException below.
			Throw
			
		Catch ex As Exception
			
			' Any other failure, including a database error, is wrapped with the method name and
			' table, and the original exception stays available as InnerException.
			Throw New ApplicationException("clsDbInterfaceMappings.Update: Error updating record in table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Updates only the columns named by aspParams on the row whose ID equals guidID, on the
	''' caller's open connection and transaction. Each parameter name, without its leading @, must
	''' be a column name of InterfaceMappings, and at least one parameter is needed for the SET list
	''' to hold an assignment.
	''' </summary>
	Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid, ByVal ParamArray aspParams() As SqlParameter)
		
		Dim strSQLCmd As String
		Dim strSQLParams As New List(Of String)
		
		Try
			
			For Each spParameter As SqlParameter In aspParams
				' The check runs before anything is sent, so a badly named parameter stops the
				' whole call with nothing updated; that ApplicationException is then wrapped once
				' more by the catch below.
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				' TrimStart drops every leading @, so @DestinationDesc adds the text
				' "[DestinationDesc] = @DestinationDesc".
				strSQLParams.Add("[" & spParameter.ParameterName.TrimStart("@"c) & "] = " & spParameter.ParameterName)
			Next
			
			' Example: parameters @SourceValue and @SourceDesc give UPDATE [InterfaceMappings] SET
			' [SourceValue] = @SourceValue, [SourceDesc] = @SourceDesc WHERE [ID] = @ID.
			strSQLCmd = "UPDATE [InterfaceMappings] SET " & String.Join(", ", strSQLParams.ToArray()) & " WHERE [ID] = @ID"
			
			Using scCommand As New SqlCommand(strSQLCmd, scConnection, stTransaction)
				
				' @ID is added here from guidID, so callers pass only the columns to set and must
				' not include a parameter named @ID themselves.
				scCommand.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID
				' The caller's SqlParameter objects are added as they are, so their SqlDbType,
				' size and values, including DBNull.Value for NULL, are what the server receives.
				scCommand.Parameters.AddRange(aspParams)
				
				scCommand.ExecuteNonQuery()
				
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.Update: Error updating record in table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Returns the first row the server sends for an unfiltered SELECT of the whole table, or
	''' Nothing when the table is empty. Without an ORDER BY, the server decides which row comes
	''' first.
	''' </summary>
	Friend Shared Function GetDataRow() As clsDrInterfaceMappings
		
		' Stays Nothing unless a row is found, which is how callers detect that there was no
		' match.
		Dim drRow As clsDrInterfaceMappings = Nothing
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			' A fresh connection is opened for each read, so the query runs outside any
			' transaction a caller holds for Update.
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						' Filling the typed table is what allows the first row to be cast to
						' clsDrInterfaceMappings.
						Using dtTable As New clsDtInterfaceMappings
							sdDataAdapter.Fill(dtTable)
							' Only row 0 is kept; any further rows the SELECT returns are
							' discarded.
							If dtTable.Rows.Count > 0 Then
								drRow = CType(dtTable.Rows(0), clsDrInterfaceMappings)
							End If
						End Using
					End Using
				End Using
				' Close is reached only on success; when an exception occurs, the Using block
				' still disposes the connection.
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return drRow
		
	End Function
	
	Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlParameter) As clsDrInterfaceMappings
		
		Dim drRow As clsDrInterfaceMappings = Nothing
		
		Try
			
			Dim strSQLCmd As String
			Dim strSQLParams As New List(Of String)
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			
			For Each spParameter As SqlParameter In aspParams
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				' Trim removes @ from both ends of the name, so @MappingTypeID becomes the column
				' [MappingTypeID]; the name must match a column, or the server rejects the query.
				strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
			Next
			
			' With no parameters no WHERE is added, and the call behaves like the parameterless
			' GetDataRow. Two parameters, @InterfaceID and @MappingTypeID, give WHERE
			' [InterfaceID] = @InterfaceID AND [MappingTypeID] = @MappingTypeID.
			If strSQLParams.Count > 0 Then
				strSQLCmd += " WHERE " & Join(strSQLParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					' The same parameter objects that named the conditions in the WHERE text
					' supply the values, so the names in the text and in the collection always
					' match.
					scCommand.Parameters.AddRange(aspParams)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						Using dtTable As New clsDtInterfaceMappings
							sdDataAdapter.Fill(dtTable)
							If dtTable.Rows.Count > 0 Then
								drRow = CType(dtTable.Rows(0), clsDrInterfaceMappings)
							End If
						End Using
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return drRow
		
	End Function
	
	''' <summary>
	''' Works like GetDataRow with parameters, but String values are matched with LIKE so callers
	''' can use SQL wildcards. Returns the first matching row, or Nothing if none match.
	''' </summary>
	Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlParameter) As clsDrInterfaceMappings
		
		Dim drRow As clsDrInterfaceMappings = Nothing
		
		Try
			
			Dim strSQLCmd As String
			Dim strSQLParams As New List(Of String)
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			
			For Each spParameter As SqlParameter In aspParams
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				' The choice follows the runtime type of Value. A String such as "AB%" gives
				' [SourceValue] LIKE @SourceValue and matches values that start with AB, while an
				' Integer or Guid value keeps =. A String without % or _ must match the whole
				' value.
				If TypeOf spParameter.Value Is String Then
					strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)
				Else
					strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
				End If
			Next
			
			If strSQLParams.Count > 0 Then
				strSQLCmd += " WHERE " & Join(strSQLParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						Using dtTable As New clsDtInterfaceMappings
							sdDataAdapter.Fill(dtTable)
							' When several rows match the patterns, only the first one the server
							' returns is given back.
							If dtTable.Rows.Count > 0 Then
								drRow = CType(dtTable.Rows(0), clsDrInterfaceMappings)
							End If
						End Using
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return drRow
		
	End Function
	
	''' <summary>
	''' Looks up the row whose ID equals guidID and returns it, or Nothing when no row has that ID.
	''' </summary>
	Friend Shared Function GetDataRow(ByVal guidID As System.Guid) As clsDrInterfaceMappings
		
		Dim drRow As clsDrInterfaceMappings = Nothing
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					' AddWithValue infers UniqueIdentifier from the Guid, which is the same type
					' the Update overloads declare for @ID.
					scCommand.Parameters.AddWithValue("@ID", guidID)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						Using dtTable As New clsDtInterfaceMappings
							sdDataAdapter.Fill(dtTable)
							If dtTable.Rows.Count > 0 Then
								drRow = CType(dtTable.Rows(0), clsDrInterfaceMappings)
							End If
						End Using
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataRow: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return drRow
		
	End Function
	
	''' <summary>
	''' Loads every row and column of the table into a new clsDtInterfaceMappings; an empty table
	''' gives an empty result, not Nothing.
	''' </summary>
	Friend Shared Function GetDataTable() As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						' The table is not wrapped in Using, because it is the return value; any
						' failure before or during Fill leaves through the catch, so Return only
						' runs once the table has been assigned.
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	
	''' <summary>
	''' Returns all rows sorted by strOrderBy, which is appended as SQL text after ORDER BY, for
	''' example "[SourceValue] ASC, [DestinationValue]". It must name at least one column or
	''' expression.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] ORDER BY " & strOrderBy
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	''' <summary>
	''' Returns every row whose columns equal all the given parameter values, combined with AND.
	''' With no parameters it returns the whole table, the same as the parameterless overload.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			Dim strSQLParams As New List(Of String)
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			
			For Each spParameter As SqlParameter In aspParams
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
			Next
			
			If strSQLParams.Count > 0 Then
				strSQLCmd += " WHERE " & Join(strSQLParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	''' <summary>
	''' Filters the same way as GetDataTable with parameters, then sorts the result by strOrderBy.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			Dim strSQLParams As New List(Of String)
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			
			For Each spParameter As SqlParameter In aspParams
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
			Next
			
			If strSQLParams.Count > 0 Then
				strSQLCmd += " WHERE " & Join(strSQLParams.ToArray, " AND ")
			End If
			
			' ORDER BY must follow the optional WHERE, so it is appended last. With @InterfaceID
			' and "[SourceValue]", the text ends WHERE [InterfaceID] = @InterfaceID ORDER BY
			' [SourceValue].
			strSQLCmd += " ORDER BY " & strOrderBy
			
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	''' <summary>
	''' Returns all rows matching the parameters, using LIKE for String values and = for all others,
	''' in the order the server returns them.
	''' </summary>
	Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			Dim strSQLParams As New List(Of String)
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			
			For Each spParameter As SqlParameter In aspParams
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				' Example: @SourceDesc with "%port%" and @InterfaceID with 3 give WHERE
				' [SourceDesc] LIKE @SourceDesc AND [InterfaceID] = @InterfaceID.
				If TypeOf spParameter.Value Is String Then
					strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)
				Else
					strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
				End If
			Next
			
			If strSQLParams.Count > 0 Then
				strSQLCmd += " WHERE " & Join(strSQLParams.ToArray, " AND ")
			End If
			
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	''' <summary>
	''' Combines the LIKE filtering of GetDataTableLike with the ORDER BY text strOrderBy, which is
	''' appended after the WHERE clause.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			Dim strSQLParams As New List(Of String)
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			
			For Each spParameter As SqlParameter In aspParams
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)
				End If
				If TypeOf spParameter.Value Is String Then
					strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)
				Else
					strSQLParams.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)
				End If
			Next
			
			If strSQLParams.Count > 0 Then
				strSQLCmd += " WHERE " & Join(strSQLParams.ToArray, " AND ")
			End If
			
			strSQLCmd += " ORDER BY " & strOrderBy
			
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddRange(aspParams)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	''' <summary>
	''' Returns a table holding the rows whose ID equals guidID, so callers get an empty table
	''' rather than Nothing when no row has that ID.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal guidID As System.Guid) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddWithValue("@ID", guidID)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal guidID As System.Guid) As clsDtInterfaceMappings
		
		Dim dtTable As clsDtInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID ORDER BY " & strOrderBy
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					scCommand.Parameters.AddWithValue("@ID", guidID)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dtTable = New clsDtInterfaceMappings
						sdDataAdapter.Fill(dtTable)
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataTable: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dtTable
		
	End Function
	
	''' <summary>
	''' Loads the whole table into a new clsDsInterfaceMappings and returns it.
	''' </summary>
	Friend Shared Function GetDataSet() As clsDsInterfaceMappings
		
		Dim dsDataSet As clsDsInterfaceMappings
		
		Try
			
			Dim strSQLCmd As String
			
			strSQLCmd = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"
			Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionString)
				scConnection.Open()
				Using scCommand As New SqlCommand(strSQLCmd, scConnection)
					Using sdDataAdapter As New SqlDataAdapter(scCommand)
						dsDataSet = New clsDsInterfaceMappings
						' Naming the source table "InterfaceMappings" makes Fill load the
						' DataTable of that name in the data set, or create one with that name if
						' the data set has none.
						sdDataAdapter.Fill(dsDataSet, "InterfaceMappings")
					End Using
				End Using
				scConnection.Close()
			End Using
			
		Catch ex As System.Threading.ThreadAbortException
			
			Throw
			
		Catch ex As Exception
			
			Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & ex.Message, ex)
			
		End Try
		
		Return dsDataSet
		
	End Function
	
End Class
