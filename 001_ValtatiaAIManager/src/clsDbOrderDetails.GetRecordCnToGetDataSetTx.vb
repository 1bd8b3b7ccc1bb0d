' Reads rows from the OrderDetails table through parameterized SELECT statements and returns them
' as a typed DataSet, a typed DataTable or a single typed row. Every method except GetRecordLike
' runs its command on the caller's SqlConnection inside the caller's SqlTransaction. The filtered
' methods turn each SqlParameter into one WHERE condition named after the parameter without its
' '@', and join the conditions with AND. The Like variants use LIKE for string values and = for
' everything else. Sort variants add an ORDER BY built from caller text, which is concatenated
' rather than bound, so it passes through CheckedOrderBy first.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbOrderDetails
	' =========================================================
	'   Create Database Methods - Returning a DataSet Object
	' =========================================================

	Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails
		' Fills a new dataset with the filtered rows. Unlike the other methods, the command gets
		' no transaction, so SqlClient lets it run only on a connection that has no pending local
		' transaction.
		Try
			' Build the 'WHERE' clause wild card variables list
            Dim lstWhere As New List(Of String)
            'build  Where clause 
            Dim strWhere As String
            ' Every SELECT in this class repeats the same eight-column list, so a column added to
            ' the table must be added to each copy.
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails]"
            ' An empty aspParams array produces no conditions and no WHERE clause, so the whole
            ' table is returned.
            For Each pParam As SqlParameter In aspParams
                ' The name check runs before any SQL is built. Its exception is caught by the
                ' general catch below and wrapped, so callers see the method label in front of
                ' this message.
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                End If

                ' Only a value whose runtime type is String selects LIKE. A parameter whose Value
                ' is Nothing or DBNull is not a String and falls through to =. Any % or _
                ' wildcards must already be inside the value.
                If TypeOf pParam.Value Is String Then
                    ' Example: "@ItemName" holding "Bolt%" gives "[ItemName] LIKE @ItemName". Trim
                    ' strips '@' from both ends, so the remaining name must be an actual
                    ' OrderDetails column or SQL Server rejects the query.
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] LIKE " & pParam.ParameterName)
                Else
                    ' Example: "@Qty" holding the Integer 5 gives "[Qty] = @Qty".
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
                End If
            Next

            If lstWhere.Count > 0 Then
                ' Example: those two conditions join to "[ItemName] LIKE @ItemName AND [Qty] =
                ' @Qty". Every parameter narrows the result, and no OR can be formed.
                strWhere = Join(lstWhere.ToArray, " AND ")
                strSQL &= " WHERE " & strWhere
            End If
            ' The SQL text holds only column names and placeholders, and the values travel in the
            ' parameters attached next.
            Using scCommand As New SqlCommand(strSQL, scConnection)
                ' AddRange attaches the caller's own parameter objects. ADO.NET refuses a
                ' SqlParameter that already belongs to another command's collection, so each call
                ' needs parameters that are not attached elsewhere.
                scCommand.Parameters.AddRange(aspParams)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    ' Fill The DataSet.
                    GetRecordLike = New clsDsOrderDetails
                    ' On a closed connection, Fill opens it and closes it again afterwards. The
                    ' rows go into the dataset table named "OrderDetails", and Fill creates that
                    ' table if the dataset lacks it.
                    sdaAdapter.Fill(GetRecordLike, "OrderDetails")
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            ' This catch follows the ThreadAbortException catch, and Visual Basic tests catches in
            ' order, so a thread abort is rethrown as is and never wrapped here. The original
            ' error stays reachable as InnerException.
            Throw New ApplicationException("clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the first row of the unfiltered table, or Nothing when the table is empty. With no
    ''' ORDER BY, SQL Server guarantees no row order, so which row comes first is not fixed.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbOrderDetails.clsDrOrderDetails
        ' Setting the result before the Try gives it a defined value on every path through the
        ' function.
        GetDataRow = Nothing
		Try
			' Build SQL Select Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails]"

            ' Passing stTransaction runs the read inside the caller's transaction, so it sees that
            ' transaction's uncommitted changes. SqlClient requires this whenever the connection
            ' has a pending local transaction.
            Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtOrderDetails As New clsDtOrderDetails
                        ' Fill loads every selected row into the table even though at most one is
                        ' handed back.
                        sdaAdapter.Fill(dtOrderDetails)
                        If dtOrderDetails.Rows.Count > 0 Then
                            ' The cast depends on the table producing rows of type
                            ' clsDrOrderDetails. Any other row type throws InvalidCastException,
                            ' which the catch below wraps.
                            GetDataRow = CType(dtOrderDetails.Rows(0), clsDbOrderDetails.clsDrOrderDetails)
                        Else
                            GetDataRow = Nothing
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
        End Try
    End Function

    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDbOrderDetails.clsDrOrderDetails
        GetDataRow = Nothing
		Try
            'build  Where clause
            Dim lstWhere As New List(Of String)
            Dim strWhere As String
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " &
                "FROM [OrderDetails]"
            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                End If

                ' Example: "@OrderNumber" holding "A-100" gives "[OrderNumber] = @OrderNumber".
                lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
            Next

            ' With no parameters there is no WHERE, so the result is simply the first row of the
            ' whole table.
            If lstWhere.Count > 0 Then
                strWhere = Join(lstWhere.ToArray, " AND ")
                strSQL &= " WHERE " & strWhere
            End If
            Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                scCommand.Parameters.AddRange(aspParams)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtOrderDetails As New clsDtOrderDetails
                        sdaAdapter.Fill(dtOrderDetails)
                        If dtOrderDetails.Rows.Count > 0 Then
                            ' When several rows match, only the first one returned is kept and the
                            ' others are dropped without notice.
                            GetDataRow = CType(dtOrderDetails.Rows(0), clsDbOrderDetails.clsDrOrderDetails)
                        Else
                            GetDataRow = Nothing
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Works like the filtered GetDataRow, except that string parameters use LIKE. A value such as
    ''' "Bolt%" returns the first row whose column starts with "Bolt".
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDbOrderDetails.clsDrOrderDetails
        GetDataRowLike = Nothing
        Try
            'build  Where clause
            Dim lstWhere As New List(Of String)
            Dim strWhere As String
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " &
                "FROM [OrderDetails]"
            For Each pParam As SqlParameter In aspParams
                If Not pParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
                End If

                ' The choice between LIKE and = is made per parameter, so one call can mix pattern
                ' and exact conditions.
                If TypeOf pParam.Value Is String Then
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] LIKE " & pParam.ParameterName)
                Else
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
                End If
            Next

            If lstWhere.Count > 0 Then
                strWhere = Join(lstWhere.ToArray, " AND ")
                strSQL &= " WHERE " & strWhere
            End If
            Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                scCommand.Parameters.AddRange(aspParams)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtOrderDetails As New clsDtOrderDetails
                        sdaAdapter.Fill(dtOrderDetails)
                        If dtOrderDetails.Rows.Count > 0 Then
                            ' Among several rows matching the pattern, only the first one returned
                            ' is kept. With no ORDER BY that choice is not fixed.
                            GetDataRowLike = CType(dtOrderDetails.Rows(0), clsDbOrderDetails.clsDrOrderDetails)
                        Else
                            GetDataRowLike = Nothing
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks up rows by the ID column alone and returns the first match, or Nothing when no row has
    ''' that ID.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDbOrderDetails.clsDrOrderDetails
        GetDataRow = Nothing
		Try
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails] " & _
              "WHERE [ID] = @ID"

            Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                ' AddWithValue infers the SQL type UniqueIdentifier from the Guid, so no size or
                ' type has to be given.
                scCommand.Parameters.AddWithValue("@ID", guidID)
                Using sdaAdapter As New SqlDataAdapter(scCommand)
                    Using dtOrderDetails As New clsDtOrderDetails
                        sdaAdapter.Fill(dtOrderDetails)
                        If dtOrderDetails.Rows.Count > 0 Then
                            GetDataRow = CType(dtOrderDetails.Rows(0), clsDbOrderDetails.clsDrOrderDetails)
                        Else
                            GetDataRow = Nothing
                        End If
                    End Using
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataRow: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
        End Try
    End Function

	' =========================================================
	'   Create Database Methods - Returning a DataTable Object
	' =========================================================

	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbOrderDetails.clsDtOrderDetails
		' Returns every row, unfiltered and unsorted. An empty table yields an empty
		' clsDtOrderDetails rather than Nothing.
		Try
			' Build SQL Select Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails]"

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTable = New clsDtOrderDetails
					' Fill writes straight into the typed table here, whereas the dataset methods
					' name their target table.
					sdaAdapter.Fill(GetDataTable)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbOrderDetails.clsDtOrderDetails
		' The sort text is concatenated into the SQL, not bound, so CheckedOrderBy must vet it
		' before the command exists. Example: "[Qty] DESC, [ItemName]" gives "... FROM
		' [OrderDetails] ORDER BY [Qty] DESC, [ItemName]".
		Try
			' Build SQL Select Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails] ORDER BY " & CheckedOrderBy(strOrderBy)

			' A sort expression that CheckedOrderBy rejects throws before this line. The throw is
			' wrapped by the catch below, so no query is sent.
			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTableSort = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTableSort)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Returns all rows matching every parameter by equality. With no parameters it behaves like
	''' the unfiltered GetDataTable.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDbOrderDetails.clsDtOrderDetails
		Try
			'build  Where clause
			Dim strWhere As String
			Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
			  "FROM [OrderDetails]"
            Dim lstWhere As New List(Of String)
			For Each pParam As SqlParameter In aspParams
				If Not pParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
				End If

				' Example: "@OrderID" gives "[OrderID] = @OrderID".
				lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
			Next

			If lstWhere.Count > 0 Then
				strWhere = Join(lstWhere.ToArray, " AND ")
				strSQL &= " WHERE " & strWhere
			End If

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTable = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTable)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Filters by equality, then sorts. The ParamArray must stay last in the signature, so the sort
	''' text comes first.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDbOrderDetails.clsDtOrderDetails
		Try
			Dim strWhere As String
			Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
			  "FROM [OrderDetails]"
            Dim lstWhere As New List(Of String)
			For Each pParam As SqlParameter In aspParams
				If Not pParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
				End If

				lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
			Next
			' The WHERE clause is complete before any sorting is added, because SQL accepts ORDER
			' BY only after WHERE.
			If lstWhere.Count > 0 Then
				strWhere = Join(lstWhere.ToArray, " AND ")
				strSQL &= " WHERE " & strWhere
			End If
			' Example: "... WHERE [OrderID] = @OrderID ORDER BY [ItemNumber]". CheckedOrderBy runs
			' only after the parameter names have been checked.
			strSQL &= " ORDER BY " & CheckedOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTableSort = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTableSort)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Returns all rows matching every condition, with LIKE for string values and = for the rest.
	''' </summary>
	Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDbOrderDetails.clsDtOrderDetails
		Try
            Dim strWhere As String
			Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
			  "FROM [OrderDetails]"
            Dim lstWhere As New List(Of String)
			For Each pParam As SqlParameter In aspParams
				If Not pParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
				End If

                ' Example: "@ItemName" holding "%nut" plus "@OrderID" holding a Guid give
                ' "[ItemName] LIKE @ItemName AND [OrderID] = @OrderID".
                If TypeOf pParam.Value Is String Then
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] LIKE " & pParam.ParameterName)
                Else
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
                End If
			Next

			If lstWhere.Count > 0 Then
				strWhere = Join(lstWhere.ToArray, " AND ")
				strSQL &= " WHERE " & strWhere
			End If

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTableLike = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTableLike)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Combines the LIKE filter of GetDataTableLike with caller sorting, in the same clause order
	''' as the other sort variants.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDbOrderDetails.clsDtOrderDetails
		Try
            Dim strWhere As String
			Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
			  "FROM [OrderDetails]"
            Dim lstWhere As New List(Of String)
			For Each pParam As SqlParameter In aspParams
				If Not pParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
				End If

                If TypeOf pParam.Value Is String Then
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] LIKE " & pParam.ParameterName)
                Else
                    lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
                End If
			Next
			If lstWhere.Count > 0 Then
				strWhere = Join(lstWhere.ToArray, " AND ")
				strSQL &= " WHERE " & strWhere
			End If
			' ORDER BY is appended after the optional WHERE. With no parameters the SQL becomes
			' "FROM [OrderDetails] ORDER BY ..." directly.
			strSQL &= " ORDER BY " & CheckedOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTableLikeSort = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTableLikeSort)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Returns a table rather than a single row. An unknown ID gives an empty table instead of
	''' Nothing.
	''' </summary>
	Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDbOrderDetails.clsDtOrderDetails
		Try
			' Build SQL Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails] " & _
              "WHERE [ID] = @ID"

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				' The ID is bound as a parameter, and only the fixed placeholder @ID appears in
				' the SQL text.
				scCommand.Parameters.AddWithValue("@ID", guidID)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTable = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTable)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' The ORDER BY orders only the rows that share the given ID.
	''' </summary>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal guidID As Guid) As clsDbOrderDetails.clsDtOrderDetails
		Try
			' Build SQL Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails] " & _
              "WHERE [ID] = @ID ORDER BY " & CheckedOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddWithValue("@ID", guidID)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataTableSort = New clsDtOrderDetails
					sdaAdapter.Fill(GetDataTableSort)
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataTable: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	' =========================================================
	'   Create Database Methods - Returning a DataSet Object
	' =========================================================

	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsOrderDetails
		' Fills a new dataset with every row of the table, unfiltered and unsorted.
		Try
			' Build SQL Select Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails]"

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataSet = New clsDsOrderDetails
					' Naming the table "OrderDetails" sends the rows to the dataset table of that
					' name rather than to a default-named one.
					sdaAdapter.Fill(GetDataSet, "OrderDetails")
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Same as GetDataSet with the rows ordered by the vetted sort expression.
	''' </summary>
	Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsOrderDetails
		Try
			' Build SQL Select Statement
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
              "FROM [OrderDetails] ORDER BY " & CheckedOrderBy(strOrderBy)

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataSetSort = New clsDsOrderDetails
					sdaAdapter.Fill(GetDataSetSort, "OrderDetails")
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	''' <summary>
	''' Equality-only dataset counterpart of the filtered GetDataTable. GetRecordLike is the dataset
	''' method that applies LIKE.
	''' </summary>
	Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails
		Try
			'build  Where clause
			Dim strWhere As String
			Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated] " & _
			  "FROM [OrderDetails]"
            Dim lstWhere As New List(Of String)
			For Each pParam As SqlParameter In aspParams
				If Not pParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
				End If

				' Every parameter, string or not, is compared with =.
				lstWhere.Add("[" & pParam.ParameterName.Trim("@"c) & "] = " & pParam.ParameterName)
			Next

			If lstWhere.Count > 0 Then
				strWhere = Join(lstWhere.ToArray, " AND ")
				strSQL &= " WHERE " & strWhere
			End If

			Using scCommand As New SqlCommand(strSQL, scConnection, stTransaction)
				scCommand.Parameters.AddRange(aspParams)
				Using sdaAdapter As New SqlDataAdapter(scCommand)
					GetDataSet = New clsDsOrderDetails
					' Uses the same table name as the other dataset methods, so callers find the
					' rows in one place whichever method filled them.
					sdaAdapter.Fill(GetDataSet, "OrderDetails")
				End Using
			End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Thrown by ASP.NET Response.End and Response.Redirect - ignore this
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & ex.Message, ex)
		End Try
	End Function

	' Only column names, brackets, commas, dots and sort keywords may form a sort expression
	Private Shared Function CheckedOrderBy(ByVal strOrderBy As String) As String
		' \w admits letters, digits and underscore; \s admits whitespace; and brackets, commas and
		' dots are listed explicitly. Any other character, such as ';', a quote, '-' or '(', fails
		' the whole match. The empty string passes because of the *, and Nothing skips the test
		' altogether.
		If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\s\[\],\.]*$") Then
			' Example: "[Qty] DESC, [ItemName]" passes, while "LEN(ItemName)" throws because of
			' '('. The callers' catch blocks wrap this exception.
			Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
		End If
		' The input is returned unchanged. Only characters are checked, not column names, so an
		' unknown column passes here and fails later at SQL Server.
		Return strOrderBy
	End Function

End Class
