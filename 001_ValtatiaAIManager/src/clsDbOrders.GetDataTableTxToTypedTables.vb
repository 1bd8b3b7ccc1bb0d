' Reads and deletes rows of the SQL Server Orders table through ADO.NET, and defines a typed
' table, clsDtOrders, whose rows are cast to clsDrOrders. Each query method builds a fixed SELECT
' of the ten Orders columns and adds a WHERE clause, either for a single ID or built from the
' names of the caller's SqlParameters. It may then append an ORDER BY screened by ValidateOrderBy,
' and fills a new clsDtOrders, clsDsOrders or plain DataTable through a SqlDataAdapter. Most
' methods use a connection and transaction supplied by the caller, while Delete(Guid) and
' GetOrderList open their own connection from g_strConnectionString. Failures surface as an
' ApplicationException wrapping the original error, except that methods with a
' ThreadAbortException clause rethrow that exception unchanged.
Imports System.Data.SqlClient


Partial Friend NotInheritable Class clsDbOrders

#Region " GetDataTable "
	Partial Friend Class clsDtOrders
		Inherits Global.System.Data.TypedTableBase(Of clsDrOrders)

		''' <summary>
		''' Backing fields for the read-only *Column properties; each property returns its field
		''' directly, so callers reach a column without a name lookup on Columns.
		''' </summary>
		Private m_dcID As DataColumn
		Private m_dcCustomerID As DataColumn
		Private m_dcOrderNumber As DataColumn
		Private m_dcCustomerNumber As DataColumn
		Private m_dcCustomerName As DataColumn
		Private m_dcReference As DataColumn
		Private m_dcComment As DataColumn
		Private m_dcIsUploaded As DataColumn
		Private m_dcDateCreated As DataColumn
		Private m_dcDateUploaded As DataColumn


		''' <summary>
		''' Builds an empty table named "Orders"; InitClass runs between BeginInit and EndInit so
		''' the table's setup is handled as one batch and completed by EndInit.
		''' </summary>
		Public Sub New()
			MyBase.New()
			Me.TableName = "Orders"
			Me.BeginInit()
			Me.InitClass()
			Me.EndInit()
		End Sub

		''' <summary>
		''' Copies table-level settings from an existing DataTable but not its columns or rows.
		''' CaseSensitive, Locale and Namespace are set only when they differ from the source
		''' table's DataSet, so values that merely match the DataSet are not set explicitly.
		''' table.DataSet must not be Nothing, or these comparisons throw.
		''' </summary>
		Friend Sub New(ByVal table As DataTable)
			MyBase.New()
			Me.TableName = table.TableName
			If table.CaseSensitive <> table.DataSet.CaseSensitive Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by their culture names, so two distinct CultureInfo instances
			' with the same name count as equal.
			If table.Locale.ToString <> table.DataSet.Locale.ToString Then
				Me.Locale = table.Locale
			End If
			If table.Namespace <> table.DataSet.Namespace Then
				Me.Namespace = table.Namespace
			End If
			' Prefix and MinimumCapacity are copied unconditionally.
			Me.Prefix = table.Prefix
			Me.MinimumCapacity = table.MinimumCapacity
		End Sub

		''' <summary>
		''' Serialization constructor: the base restores schema and data from info first, and
		''' InitVars runs only after that.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			Me.InitVars()
		End Sub

		Public ReadOnly Property IDColumn() As DataColumn
			Get
				Return Me.m_dcID
			End Get
		End Property

		Public ReadOnly Property CustomerIDColumn() As DataColumn
			Get
				Return Me.m_dcCustomerID
			End Get
		End Property

		Public ReadOnly Property OrderNumberColumn() As DataColumn
			Get
				Return Me.m_dcOrderNumber
			End Get
		End Property

		Public ReadOnly Property CustomerNumberColumn() As DataColumn
			Get
				Return Me.m_dcCustomerNumber
			End Get
		End Property

		Public ReadOnly Property CustomerNameColumn() As DataColumn
			Get
				Return Me.m_dcCustomerName
			End Get
		End Property

		Public ReadOnly Property ReferenceColumn() As DataColumn
			Get
				Return Me.m_dcReference
			End Get
		End Property

		Public ReadOnly Property CommentColumn() As DataColumn
			Get
				Return Me.m_dcComment
			End Get
		End Property

		Public ReadOnly Property IsUploadedColumn() As DataColumn
			Get
				Return Me.m_dcIsUploaded
			End Get
		End Property

		Public ReadOnly Property DateCreatedColumn() As DataColumn
			Get
				Return Me.m_dcDateCreated
			End Get
		End Property

		Public ReadOnly Property DateUploadedColumn() As DataColumn
			Get
				Return Me.m_dcDateUploaded
			End Get
		End Property


		''' <summary>
		''' Counts everything in Rows, which includes rows marked deleted until changes are
		''' accepted.
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property

		''' <summary>
		''' Zero-based access to Rows, cast to clsDrOrders; an index outside 0 to Count - 1 throws
		''' from Rows.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As clsDrOrders
			Get
				Return CType(Me.Rows(index), clsDrOrders)
			End Get
		End Property


		Public Event OrdersRowChanging As OrdersRowChangeEventHandler
		Public Event OrdersRowChanged As OrdersRowChangeEventHandler
		Public Event OrdersRowDeleting As OrdersRowChangeEventHandler
		Public Event OrdersRowDeleted As OrdersRowChangeEventHandler

	End Class


#End Region


	' Allow only column names, brackets, commas and sort directions in an ORDER BY clause
	Private Shared Function ValidateOrderBy(ByVal strOrderBy As String) As String
		' The pattern accepts only word characters (letters, digits, underscore), square brackets,
		' dots, commas and whitespace. For example, "[DateCreated] DESC, OrderNumber" passes,
		' while any text containing a semicolon, quote, hyphen or parenthesis throws. The check
		' matters because the result is concatenated straight into SQL text and cannot be sent as
		' a parameter. An empty string matches and Nothing skips the test, and both are returned
		' as given.
		If strOrderBy IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(strOrderBy, "^[\w\[\]\.,\s]*$") Then
			Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)
		End If
		Return strOrderBy
	End Function


	''' <summary>
	''' Returns the Orders rows whose ID equals guidID as a typed clsDtOrders; no match yields an
	''' empty table, not Nothing. The command is bound to stTransaction, which must be the
	''' connection's open transaction whenever it has one.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDtOrders
		Dim dt As clsDtOrders

		Try
			' Set the SELECT sql statement
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders] " _
				  & "WHERE [ID] = @ID"

			' The command runs on the caller's connection inside the caller's transaction; only
			' the command and adapter are disposed here, never the connection.
			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddWithValue("@ID", guidID)

				' Load the data into a table
				Using daSelect As New SqlDataAdapter(cmSelect)
					' The table is created only after the command and adapter exist; any failure
					' goes to the Catch, which always throws, so the method never returns without
					' a table.
					dt = New clsDtOrders
					' Fill matches result columns to the table's columns by name; if the
					' connection is closed, Fill opens it and closes it again itself.
					daSelect.Fill(dt)
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			' Rethrown as is, so thread aborts are not turned into the ApplicationException below.
			Throw
		Catch ex As Exception
			' Every other failure becomes an ApplicationException whose message names the method
			' and table, and whose InnerException keeps the original error.
			Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the table
		Return dt
	End Function

	''' <summary>
	''' Same query as GetDataTable with the caller's ORDER BY appended after the WHERE; the order
	''' only shows when several rows share guidID.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDtOrders
		Dim dt As clsDtOrders

		' ValidateOrderBy runs inside this Try, so a rejected clause reaches the caller as an
		' ApplicationException wrapped in another ApplicationException.
		Try
			' Set the SELECT sql statement
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders] " _
				  & "WHERE [ID] = @ID " _
				  & "ORDER BY " & ValidateOrderBy(strOrderBy)

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddWithValue("@ID", guidID)

				' Load the data into a table
				Using daSelect As New SqlDataAdapter(cmSelect)
					dt = New clsDtOrders
					daSelect.Fill(dt)
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the table
		Return dt
	End Function


	''' <summary>
	''' Loads every Orders row, unfiltered and in no guaranteed order, into a new clsDsOrders.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					' Fill writes into the DataSet table named "Orders", creating it if the
					' DataSet has no table of that name, so the typed dataset's own table is used
					' when its name matches.
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	''' <summary>
	''' Unfiltered load with a validated sort: strOrderBy "DateCreated DESC" gives "... FROM
	''' [Orders] ORDER BY DateCreated DESC".
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders] " _
				  & "ORDER BY " & ValidateOrderBy(strOrderBy)

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function


	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSql As New List(Of String)
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			If (True) Then
				' Trim("@"c) strips '@' from both ends of the name, so the text after the leading
				' '@' must be exactly a column name of Orders, or the server rejects the
				' statement.
				For Each param In aspParams
					' Check that the parameter name has a leading '@'
					If (Not param.ParameterName.StartsWith("@")) Then
						' Thrown inside the Try, so the caller receives it wrapped in the outer
						' ApplicationException.
						Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & param.ParameterName)
					End If

					' Add the SQL condition to the list
					strSql.Add("[" & param.ParameterName.Trim("@"c) & "] = " & param.ParameterName)
				Next

				' Are there any search criteria.
				If (strSql.Count > 0) Then
					' Yes - Append the search condition to the SQL statement
					strSelect &= " WHERE " & Join(strSql.ToArray, " AND ")
				End If
			End If

			' The same SqlParameter objects that named the columns are attached to the command,
			' binding each placeholder in the WHERE text to its own value.
			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddRange(aspParams)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSql As New List(Of String)
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			If (True) Then
				For Each param In aspParams
					' Check that the parameter name has a leading '@'
					If (Not param.ParameterName.StartsWith("@")) Then
						Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & param.ParameterName)
					End If

					' Add the SQL condition to the list
					strSql.Add("[" & param.ParameterName.Trim("@"c) & "] = " & param.ParameterName)
				Next

				' Are there any search criteria.
				If (strSql.Count > 0) Then
					' Yes - Append the search condition to the SQL statement
					strSelect &= " WHERE " & Join(strSql.ToArray, " AND ")
				End If
			End If

			' Appended after the WHERE block because SQL requires ORDER BY to follow WHERE;
			' swapping the two appends would produce invalid SQL.
			strSelect &= " ORDER BY " & ValidateOrderBy(strOrderBy)
			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddRange(aspParams)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSql As New List(Of String)
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			If (True) Then
				For Each param In aspParams
					' Check that the parameter name has a leading '@'
					If (Not param.ParameterName.StartsWith("@")) Then
						Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & param.ParameterName)
					End If

					' Add the SQL condition to the list
					If (TypeOf (param.Value) Is String) Then
						strSql.Add("[" & param.ParameterName.Trim("@"c) & "] LIKE " & param.ParameterName)
					Else
						strSql.Add("[" & param.ParameterName.Trim("@"c) & "] = " & param.ParameterName)
					End If
				Next

				' Are there any search criteria.
				If (strSql.Count > 0) Then
					' Yes - Append the search condition to the SQL statement
					strSelect &= " WHERE " & Join(strSql.ToArray, " AND ")
				End If
			End If

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddRange(aspParams)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	''' <summary>
	''' GetDataSetLike with a validated ORDER BY added after the optional WHERE.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSql As New List(Of String)
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			If (True) Then
				For Each param In aspParams
					' Check that the parameter name has a leading '@'
					If (Not param.ParameterName.StartsWith("@")) Then
						Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & param.ParameterName)
					End If

					' Add the SQL condition to the list
					If (TypeOf (param.Value) Is String) Then
						strSql.Add("[" & param.ParameterName.Trim("@"c) & "] LIKE " & param.ParameterName)
					Else
						strSql.Add("[" & param.ParameterName.Trim("@"c) & "] = " & param.ParameterName)
					End If
				Next

				' Are there any search criteria.
				If (strSql.Count > 0) Then
					' Yes - Append the search condition to the SQL statement
					strSelect &= " WHERE " & Join(strSql.ToArray, " AND ")
				End If
			End If

			' Must stay after the WHERE block for the same reason as in GetDataSetSort.
			strSelect &= " ORDER BY " & ValidateOrderBy(strOrderBy)
			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddRange(aspParams)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function


	''' <summary>
	''' Same query as GetDataTable, but the rows go into the "Orders" table of a new clsDsOrders
	''' instead of a standalone typed table.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders] " _
				  & "WHERE [ID] = @ID"

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddWithValue("@ID", guidID)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	''' <summary>
	''' Same statement and result as GetDataSet(Guid); only the method named in the error message
	''' differs.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDsOrders
		Dim ds As clsDsOrders

		Try
			' Set the SELECT sql statement
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders] " _
				  & "WHERE [ID] = @ID"

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddWithValue("@ID", guidID)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	''' <summary>
	''' Same filter building and result as the parameter overload of GetDataSet; failures are
	''' reported under the GetRecord name.
	''' </summary>
	Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrders
		Dim ds As clsDsOrders


		Try
			' Set the SELECT sql statement
			Dim strSql As New List(Of String)
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			If (True) Then
				For Each param In aspParams
					' Check that the parameter name has a leading '@'
					If (Not param.ParameterName.StartsWith("@")) Then
						Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & param.ParameterName)
					End If

					' Add the SQL condition to the list
					strSql.Add("[" & param.ParameterName.Trim("@"c) & "] = " & param.ParameterName)
				Next

				' Are there any search criteria.
				If (strSql.Count > 0) Then
					' Yes - Append the search condition to the SQL statement
					strSelect &= " WHERE " & Join(strSql.ToArray, " AND ")
				End If
			End If

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddRange(aspParams)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	''' <summary>
	''' Same LIKE/equality choice per parameter as GetDataSetLike; failures are reported under the
	''' GetRecord name.
	''' </summary>
	Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrders
		Dim ds As clsDsOrders


		Try
			' Set the SELECT sql statement
			Dim strSql As New List(Of String)
			Dim strSelect As String = "" _
				  & "SELECT " _
				  & "[ID], " _
				  & "[CustomerID], " _
				  & "[OrderNumber], " _
				  & "[CustomerNumber], " _
				  & "[CustomerName], " _
				  & "[Reference], " _
				  & "[Comment], " _
				  & "[IsUploaded], " _
				  & "[DateCreated], " _
				  & "[DateUploaded] " _
				  & "FROM [Orders]"

			If (True) Then
				For Each param In aspParams
					' Check that the parameter name has a leading '@'
					If (Not param.ParameterName.StartsWith("@")) Then
						Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & param.ParameterName)
					End If

					' Add the SQL condition to the list
					If (TypeOf (param.Value) Is String) Then
						strSql.Add("[" & param.ParameterName.Trim("@"c) & "] LIKE " & param.ParameterName)
					Else
						strSql.Add("[" & param.ParameterName.Trim("@"c) & "] = " & param.ParameterName)
					End If
				Next

				' Are there any search criteria.
				If (strSql.Count > 0) Then
					' Yes - Append the search condition to the SQL statement
					strSelect &= " WHERE " & Join(strSql.ToArray, " AND ")
				End If
			End If

			Using cmSelect As New SqlCommand(strSelect, scConnection, stTransaction)
				' Add Parameters to command object
				cmSelect.Parameters.AddRange(aspParams)

				' Load the data into a DataSet
				Using daSelect As New SqlDataAdapter(cmSelect)
					ds = New clsDsOrders
					daSelect.Fill(ds, "Orders")
				End Using
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the dataset
		Return ds
	End Function

	''' <summary>
	''' Deletes rows with the given ID on a connection of its own, opened from g_strConnectionString
	''' and outside any caller transaction, so the delete commits by itself. The row count from
	''' ExecuteNonQuery is discarded, so an ID with no row completes silently.
	''' </summary>
	Friend Shared Sub Delete(ByVal guidID As Guid)

		Try
			Dim strDelete As String = "" _
			  & "DELETE FROM [Orders] " _
			  & "WHERE [ID] = @ID"

			' The Using disposes the connection even when the delete throws; the explicit Close
			' covers the normal path.
			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using cmDelete As New SqlCommand(strDelete, scConnection)
					' Add Parameters to command object
					cmDelete.Parameters.AddWithValue("@ID", guidID)

					cmDelete.ExecuteNonQuery()
				End Using

				scConnection.Close()
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Delete: Error deleting data from table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Runs on the caller's connection, which must already be open, without a transaction; if that
	''' connection has an active SqlTransaction, SqlClient refuses to execute the command.
	''' </summary>
	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, ByVal guidID As Guid)

		Try
			Dim strDelete As String = "" _
			  & "DELETE FROM [Orders] " _
			  & "WHERE [ID] = @ID"

			Using cmDelete As New SqlCommand(strDelete, scConnection)
				' Add Parameters to command object
				cmDelete.Parameters.AddWithValue("@ID", guidID)

				cmDelete.ExecuteNonQuery()
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Delete: Error deleting data from table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Runs inside stTransaction, so the delete becomes permanent only when the caller commits and
	''' is undone on rollback.
	''' </summary>
	Friend Shared Sub Delete(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid)

		Try
			Dim strDelete As String = "" _
			  & "DELETE FROM [Orders] " _
			  & "WHERE [ID] = @ID"

			Using cmDelete As New SqlCommand(strDelete, scConnection, stTransaction)
				' Add Parameters to command object
				cmDelete.Parameters.AddWithValue("@ID", guidID)

				cmDelete.ExecuteNonQuery()
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Delete: Error deleting data from table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Returns an untyped DataTable of Orders, newest DateCreated first, read on a private
	''' connection. By default only orders not yet uploaded are listed, with a NULL IsUploaded
	''' counting the same as 0; passing False returns every order.
	''' </summary>
	Friend Shared Function GetOrderList(Optional ByVal blnExcludeploadedOrders As Boolean = True) As DataTable
		Dim dt As DataTable

		Try
			Dim str_SQLSelect As String = "" _
				& "SELECT " _
				& "[ID], " _
				& "[CustomerID], " _
				& "[OrderNumber], " _
				& "[CustomerNumber], " _
				& "[CustomerName], " _
				& "[Reference], " _
				& "[Comment], " _
				& "[IsUploaded], " _
				& "[DateCreated], " _
				& "[DateUploaded] " _
				& "FROM [Orders]"
			If blnExcludeploadedOrders Then
				' Needs no parentheses as written because only the ORDER BY follows. Any further
				' AND condition appended after it would bind only to the [IsUploaded]=0 side
				' unless the pair is bracketed.
				str_SQLSelect += " WHERE [IsUploaded] IS NULL OR [IsUploaded]=0"
			End If
			' DESC lists the most recently created orders first.
			str_SQLSelect += " ORDER BY [DateCreated] DESC"

			Using scConnection As New SqlConnection(g_strConnectionString)
				' Open the connection
				scConnection.Open()

				Using cmSelect As New SqlCommand(str_SQLSelect, scConnection)
					' Load the data into a table
					Using daSelect As New SqlDataAdapter(cmSelect)
						' A plain DataTable named "Orders", not a clsDtOrders, so callers read its
						' columns by name.
						dt = New DataTable("Orders")
						daSelect.Fill(dt)
					End Using
				End Using

				' Close the connection
				scConnection.Close()
			End Using

		Catch ex As Exception
			' This method has no separate ThreadAbortException clause; every exception is wrapped
			' here, with the original kept as InnerException.
			Throw New ApplicationException("clsDbOrders.GetOrderList: Error retrieving data from table ""Orders"": " & ex.Message, ex)
		End Try

		' Return the table
		Return dt
	End Function


End Class
