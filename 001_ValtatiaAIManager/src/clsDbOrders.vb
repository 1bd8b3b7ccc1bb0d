' Writes rows to the Orders table through six Insert overloads and one Update, each sending a
' single parameterized statement. The overloads differ in who owns the connection and the ID. Some
' open and close their own connection from g_strConnectionString. Others run on a connection the
' caller has already opened, optionally inside the caller's SqlTransaction. Overloads without a
' guidID parameter create a new Guid and return it, and those with one write the caller's value.
' Every method sends Nothing and empty Nullable arguments as SQL NULL, rethrows
' ThreadAbortException unchanged and wraps any other exception in an ApplicationException that
' names the method.
Imports System.Data.SqlClient


Partial Friend NotInheritable Class clsDbOrders


	''' <summary>
	''' Self-contained insert that needs no connection from the caller and returns the new row's ID.
	''' The ID is produced here, and the caller only receives it if ExecuteNonQuery succeeds,
	''' because any failure leaves through the Catch blocks instead of the Return.
	''' </summary>
	Shared Function Insert(ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date)) As System.Guid

		Try

			' The column list and the VALUES list pair up by position, so a new column must be
			' added to both at the same place. The @names are bound by name, so the order of the
			' Parameters.Add calls below does not matter, but each @name in this text needs
			' exactly one matching Add.
			Dim sSql As String = "INSERT INTO [Orders] ([ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (@ID, @CustomerID, @OrderNumber, @CustomerNumber, @CustomerName, @Reference, @Comment, @IsUploaded, @DateCreated, @DateUploaded)"
			' The key is generated client-side, so the caller learns it without a second query. A
			' Guid from NewGuid is random, so repeated calls give distinct IDs.
			Dim guidID As System.Guid = System.Guid.NewGuid

			' The Using block disposes the connection even when Open or ExecuteNonQuery throws, so
			' a failed insert does not leave a connection open.
			Using cn As New SqlConnection(g_strConnectionString)
				cn.Open()
				Using cm As New SqlCommand(sSql, cn)

					' The ID is a non-nullable Guid, so it is the only parameter bound without a
					' null check.
					cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

					' An empty Nullable becomes DBNull.Value, and the column is stored as NULL. A
					' Nullable that has a value is boxed as its underlying Guid, so the provider
					' receives a plain uniqueidentifier.
					If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

					' Only Nothing maps to NULL, and any other string is stored exactly as given.
					' NVarChar is added without a size, so SqlClient infers the size from the
					' string's length.
					If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

					If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

					If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

					If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

					If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

					' A Bit parameter stores True as 1 and False as 0. An empty Nullable stores
					' NULL, which is a third state distinct from False.
					If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

					' SqlDbType.DateTime only accepts dates from the year 1753 onward.
					' Date.MinValue, for example, makes the call fail with an exception, which
					' reaches the caller wrapped by the Catch below.
					If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

					If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

					' The affected-row count is not checked. A constraint violation or a type
					' mismatch raises a SqlException, which the generic Catch wraps.
					cm.ExecuteNonQuery()

				End Using
				' The explicit Close happens only on success. On failure, disposal at End Using
				' closes the connection instead.
				cn.Close()
			End Using

			' This is reached only after the row is written, so a returned ID always refers to an
			' inserted row.
			Return guidID

		Catch ex As System.Threading.ThreadAbortException
			' A bare Throw rethrows the abort with its original stack, so a thread abort is never
			' disguised as an ApplicationException.
			Throw
		Catch ex As Exception
			' The original exception is kept as InnerException. Callers that need the SqlException
			' details, such as an error number, must read it from there.
			Throw New ApplicationException("clsDbOrders.Insert: Error inserting record to table ""Orders"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Works like the first Insert, but writes the caller's guidID instead of generating one, so
	''' nothing is returned. This lets a caller that already knows the key, for example to link
	''' other records to it, insert the order under that key.
	''' </summary>
	Shared Sub Insert(ByVal guidID As System.Guid, ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date))

		Try

			Dim sSql As String = "INSERT INTO [Orders] ([ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (@ID, @CustomerID, @OrderNumber, @CustomerNumber, @CustomerName, @Reference, @Comment, @IsUploaded, @DateCreated, @DateUploaded)"

			' The connection is opened and owned here for the length of this one statement,
			' exactly as in the generating overload.
			Using cn As New SqlConnection(g_strConnectionString)
				cn.Open()
				Using cm As New SqlCommand(sSql, cn)

					cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

					If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

					If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

					If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

					If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

					If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

					If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

					If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

					If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

					If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

					' Nothing is returned, so a caller only learns of a failure through the
					' ApplicationException.
					cm.ExecuteNonQuery()

				End Using
				cn.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Insert: Error inserting record to table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Runs on the caller's connection, which must already be open, because this method neither
	''' opens nor closes it. The connection is still open when the method returns, so several
	''' inserts can share it.
	''' </summary>
	Shared Function Insert(ByVal scConnection As SqlConnection, ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date)) As System.Guid

		Try

			Dim sSql As String = "INSERT INTO [Orders] ([ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (@ID, @CustomerID, @OrderNumber, @CustomerNumber, @CustomerName, @Reference, @Comment, @IsUploaded, @DateCreated, @DateUploaded)"
			Dim guidID As System.Guid = System.Guid.NewGuid

			' Only the command is disposed at End Using, and the caller's connection stays usable.
			Using cm As New SqlCommand(sSql, scConnection)

				cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

				If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

				If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

				If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

				If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

				If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

				If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

				If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

				If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

				' No transaction is passed to the command. If the connection has a pending local
				' transaction, SqlClient refuses to execute the command, and the caller must use a
				' transaction overload instead.
				cm.ExecuteNonQuery()

			End Using

			' The ID is returned only after the insert runs on the shared connection. Without a
			' transaction the row is committed as soon as the statement completes.
			Return guidID

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Insert: Error inserting record to table ""Orders"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Same as the shared-connection Insert, but the caller supplies the ID. The connection must
	''' already be open and stays open afterward.
	''' </summary>
	Shared Sub Insert(ByVal scConnection As SqlConnection, ByVal guidID As System.Guid, ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date))

		Try

			Dim sSql As String = "INSERT INTO [Orders] ([ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (@ID, @CustomerID, @OrderNumber, @CustomerNumber, @CustomerName, @Reference, @Comment, @IsUploaded, @DateCreated, @DateUploaded)"

			' The command is tied to scConnection, so a closed connection makes ExecuteNonQuery
			' throw, and that exception is wrapped below.
			Using cm As New SqlCommand(sSql, scConnection)

				cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

				If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

				If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

				If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

				If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

				If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

				If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

				If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

				If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

				cm.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Insert: Error inserting record to table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Inserts within the caller's transaction, so the row becomes permanent only when the caller
	''' commits. After a rollback the returned Guid no longer refers to any row, so callers should
	''' not keep it past a rollback.
	''' </summary>
	Shared Function Insert(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date)) As System.Guid

		Try

			Dim sSql As String = "INSERT INTO [Orders] ([ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (@ID, @CustomerID, @OrderNumber, @CustomerNumber, @CustomerName, @Reference, @Comment, @IsUploaded, @DateCreated, @DateUploaded)"
			' The Guid is generated before the statement runs, so it is returned whether or not
			' the enclosing transaction is later committed.
			Dim guidID As System.Guid = System.Guid.NewGuid

			' The transaction must belong to scConnection, otherwise SqlClient rejects the command
			' at execution. A failure here does not roll back the caller's transaction, so the
			' caller decides whether to roll back.
			Using cm As New SqlCommand(sSql, scConnection, stTransaction)

				cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

				If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

				If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

				If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

				If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

				If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

				If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

				If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

				If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

				' Under the caller's transaction, the new row may hold locks until the caller
				' commits or rolls back.
				cm.ExecuteNonQuery()

			End Using

			Return guidID

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Insert: Error inserting record to table ""Orders"": " & ex.Message, ex)
		End Try

	End Function

	''' <summary>
	''' Combines the caller's connection, the caller's transaction and the caller's ID. Several
	''' related inserts with pre-chosen keys can commit or roll back together.
	''' </summary>
	Shared Sub Insert(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As System.Guid, ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date))

		Try

			Dim sSql As String = "INSERT INTO [Orders] ([ID], [CustomerID], [OrderNumber], [CustomerNumber], [CustomerName], [Reference], [Comment], [IsUploaded], [DateCreated], [DateUploaded]) VALUES (@ID, @CustomerID, @OrderNumber, @CustomerNumber, @CustomerName, @Reference, @Comment, @IsUploaded, @DateCreated, @DateUploaded)"

			' Passing stTransaction here lets the command run on a connection that has a pending
			' transaction.
			Using cm As New SqlCommand(sSql, scConnection, stTransaction)

				cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

				If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

				If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

				If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

				If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

				If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

				If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

				If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

				If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

				If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

				cm.ExecuteNonQuery()

			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrders.Insert: Error inserting record to table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Overwrites all nine non-key columns of the row whose ID matches guidID, on its own
	''' connection. Any argument passed as Nothing or as an empty Nullable sets that column to NULL,
	''' so a caller changing only one field must pass the current values of the others.
	''' </summary>
	Shared Sub Update(ByVal guidID As System.Guid, ByVal guidCustomerID As System.Nullable(Of Guid), ByVal strOrderNumber As String, ByVal strCustomerNumber As String, ByVal strCustomerName As String, ByVal strReference As String, ByVal strComment As String, ByVal blnIsUploaded As System.Nullable(Of Boolean), ByVal dtDateCreated As System.Nullable(Of Date), ByVal dtDateUploaded As System.Nullable(Of Date))

		Try

			' The WHERE clause matches on ID alone, so at most the rows with that ID change. No
			' matching row means nothing is updated and no error is raised.
			Dim sSql As String = "UPDATE [Orders] SET [CustomerID] = @CustomerID, [OrderNumber] = @OrderNumber, [CustomerNumber] = @CustomerNumber, [CustomerName] = @CustomerName, [Reference] = @Reference, [Comment] = @Comment, [IsUploaded] = @IsUploaded, [DateCreated] = @DateCreated, [DateUploaded] = @DateUploaded WHERE [ID] = @ID"

			Using cn As New SqlConnection(g_strConnectionString)
				cn.Open()
				Using cm As New SqlCommand(sSql, cn)

					' Here @ID is used only in the WHERE clause, so the key itself is never
					' changed by this method.
					cm.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = guidID

					If guidCustomerID.HasValue = False Then cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerID", SqlDbType.UniqueIdentifier).Value = guidCustomerID

					If strOrderNumber Is Nothing Then cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@OrderNumber", SqlDbType.NVarChar).Value = strOrderNumber

					If strCustomerNumber Is Nothing Then cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerNumber", SqlDbType.NVarChar).Value = strCustomerNumber

					If strCustomerName Is Nothing Then cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@CustomerName", SqlDbType.NVarChar).Value = strCustomerName

					If strReference Is Nothing Then cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = strReference

					If strComment Is Nothing Then cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = System.DBNull.Value Else cm.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = strComment

					If blnIsUploaded.HasValue = False Then cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = System.DBNull.Value Else cm.Parameters.Add("@IsUploaded", SqlDbType.Bit).Value = blnIsUploaded

					If dtDateCreated.HasValue = False Then cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateCreated", SqlDbType.DateTime).Value = dtDateCreated

					If dtDateUploaded.HasValue = False Then cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = System.DBNull.Value Else cm.Parameters.Add("@DateUploaded", SqlDbType.DateTime).Value = dtDateUploaded

					' The returned row count is discarded. An unknown ID therefore looks the same
					' to the caller as a successful update.
					cm.ExecuteNonQuery()

				End Using
				cn.Close()
			End Using

		Catch ex As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			' The message says "updating" rather than "inserting", so logs can tell a failed
			' Update from a failed Insert even though both wrap the inner exception the same way.
			Throw New ApplicationException("clsDbOrders.Update: Error updating record in table ""Orders"": " & ex.Message, ex)
		End Try

	End Sub

End Class
