' Reads and deletes rows of the SQL Server OrderDetails table, and defines the typed table that
' holds those rows. Query methods build a SELECT over the eight columns and can add a WHERE clause
' built from caller parameters and an ORDER BY checked by a regular expression. They fill a new
' clsDsOrderDetails through a SqlDataAdapter on the caller's connection and transaction. Delete
' and GetOrderDetail can instead open their own connection from g_strConnectionString. Failures
' are rethrown as an ApplicationException that keeps the original as its inner exception.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbOrderDetails
#Region "GetDataSet"
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
                                          ByVal scConnection As SqlConnection, _
                                          ByVal stTransaction As SqlTransaction, _
                                          ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails

        'creates new dataset and fills it from the table with that value and then returns it 

        Dim strSQL As String 'sql statement
        Dim spParam As SqlParameter
        Dim lstrClauses As New List(Of String)
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                            " FROM [OrderDetails]"
            For Each spParam In aspParams
                ' Names without the leading '@' are rejected before they reach the SQL, because
                ' the clause below uses the name both as a column and as a parameter placeholder.
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' Trim removes '@' from both ends, so '@ItemName' yields "[ItemName] = @ItemName".
                ' The column name is taken from the caller's string as is; only the value travels
                ' as a parameter.
                lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next
            If lstrClauses.Count > 0 Then
                ' Example: @OrderID and @ItemID give " WHERE [OrderID] = @OrderID AND [ItemID] =
                ' @ItemID". Clauses are always combined with AND.
                strSQL &= " WHERE " & Join(lstrClauses.ToArray, " AND ")
            End If
            ' The sort text is concatenated into the SQL. It must be a comma-separated list of
            ' names, optionally bracketed, made of word characters and dots, each with an optional
            ' ASC or DESC in any case. "[ItemName] desc, Qty" passes. An empty string, a
            ' semicolon, quotes or parentheses fail and throw, and the catch below wraps that
            ' exception. Nothing checks that the names are real columns; the server rejects
            ' unknown ones.
            If Not Regex.IsMatch(strOrderBy, "^\s*\[?[\w\.]+\]?(\s+(ASC|DESC))?(\s*,\s*\[?[\w\.]+\]?(\s+(ASC|DESC))?)*\s*$", RegexOptions.IgnoreCase) Then _
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            strSQL &= " ORDER BY " & strOrderBy

            ' Binding the command to the caller's transaction lets the read see changes made
            ' earlier in that same transaction.
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                ' The caller's SqlParameter objects themselves are attached, so their names must
                ' match the placeholders built above.
                alCommand.Parameters.AddRange(aspParams)
                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetDataSetSort = New clsDsOrderDetails
                    ' Rows are loaded into the dataset's table named OrderDetails. An empty result
                    ' still returns the dataset, not Nothing.
                    alDataAdapter.Fill(GetDataSetSort, "OrderDetails")
                End Using
            End Using

        Catch eException As Threading.ThreadAbortException
            ' A thread abort is rethrown untouched rather than wrapped. Every other exception,
            ' including the validation exceptions thrown above, is wrapped with the original as
            ' its inner exception.
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function

    '---------------------------------------------------------------------------
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
                                         ByVal stTransaction As SqlTransaction, _
                                         ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails

        'creates new dataset and fills it from the table with that value and then returns it 

        Dim strSQL As String 'sql statement
        Dim spParam As SqlParameter
        Dim lstrClauses As New List(Of String)
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                    " FROM [OrderDetails]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' String values are compared with LIKE, so the caller supplies any wildcards. A
                ' value of 'Bolt%' matches every item name starting with Bolt, and a value without
                ' % or _ matches exactly. Guid, Decimal and Date values take the equality branch.
                ' This method adds no ORDER BY, so row order is up to the server.
                If TypeOf spParam.Value Is String Then
                    lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                    lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(lstrClauses.ToArray, " AND ")
            End If
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                alCommand.Parameters.AddRange(aspParams)
                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetDataSetLike = New clsDsOrderDetails
                    alDataAdapter.Fill(GetDataSetLike, "OrderDetails")
                End Using
            End Using

        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function

    ''' <summary>
    ''' Combines the two methods above: the LIKE-or-equality filter of GetDataSetLike, then the
    ''' validated ORDER BY of GetDataSetSort. The WHERE clause is appended before ORDER BY so that
    ''' the SQL is valid.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
                                          ByVal scConnection As SqlConnection, _
                                          ByVal stTransaction As SqlTransaction, _
                                          ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails

        'creates new dataset and fills it from the table with that value and then returns it 

        Dim strSQL As String 'sql statement
        Dim spParam As SqlParameter
        Dim lstrClauses As New List(Of String)
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                    " FROM [OrderDetails]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                If TypeOf spParam.Value Is String Then
                    lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                    lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(lstrClauses.ToArray, " AND ")
            End If
            If Not Regex.IsMatch(strOrderBy, "^\s*\[?[\w\.]+\]?(\s+(ASC|DESC))?(\s*,\s*\[?[\w\.]+\]?(\s+(ASC|DESC))?)*\s*$", RegexOptions.IgnoreCase) Then _
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            strSQL &= " ORDER BY " & strOrderBy

            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                alCommand.Parameters.AddRange(aspParams)
                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetDataSetLikeSort = New clsDsOrderDetails
                    alDataAdapter.Fill(GetDataSetLikeSort, "OrderDetails")
                End Using
            End Using

        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function

    ''' <summary>
    ''' Filters on [ID] only and returns the rows whose ID equals guidID. An unknown ID gives a
    ''' dataset whose OrderDetails table is empty.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                                      ByVal stTransaction As SqlTransaction, _
                                      ByVal guidID As System.Guid) As clsDsOrderDetails

        'creates new dataset and fills it from the table with the given ID and then returns it 

        Dim strSQL As String 'sql statement
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                            " FROM [OrderDetails]" & _
                            " WHERE [ID] = @ID"
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                ' AddWithValue infers the parameter type from the Guid, giving a uniqueidentifier
                ' parameter.
                alCommand.Parameters.AddWithValue("@ID", guidID)

                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetDataSet = New clsDsOrderDetails
                    alDataAdapter.Fill(GetDataSet, "OrderDetails")
                End Using
            End Using

        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetDataSet: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function
#End Region

#Region "GetRecord"
    ''' <summary>
    ''' Same SQL and same result as GetDataSet(connection, transaction, guid); only the method name
    ''' in its error message differs.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
                                     ByVal stTransaction As SqlTransaction, _
                                     ByVal guidID As System.Guid) As clsDsOrderDetails

        'creates new dataset and fills it from the table with the given PK and then returns it 

        Dim strSQL As String 'sql statement
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                            " FROM [OrderDetails]" & _
                            " WHERE [ID] = @ID"
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                alCommand.Parameters.AddWithValue("@ID", guidID)

                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetRecord = New clsDsOrderDetails
                    alDataAdapter.Fill(GetRecord, "OrderDetails")
                End Using
            End Using
        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function

    ''' <summary>
    ''' Equality-only filter with no sorting. Overload resolution picks this version for
    ''' SqlParameter arguments and the version above for a Guid. Passing no parameters returns every
    ''' row.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
                                     ByVal stTransaction As SqlTransaction, _
                                     ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails

        'creates new dataset and fills it from the table with the given PK and then returns it 

        Dim strSQL As String 'sql statement
        Dim spParam As SqlParameter
        Dim lstrClauses As New List(Of String)
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                            " FROM [OrderDetails]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
            Next
            If lstrClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(lstrClauses.ToArray, " AND ")
            End If
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                alCommand.Parameters.AddRange(aspParams)
                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetRecord = New clsDsOrderDetails
                    alDataAdapter.Fill(GetRecord, "OrderDetails")
                End Using
            End Using

        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function

    ''' <summary>
    ''' Same filter as GetDataSetLike (LIKE for strings, = otherwise), unsorted, and it returns the
    ''' same dataset type.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, _
                                     ByVal stTransaction As SqlTransaction, _
                                     ByVal ParamArray aspParams() As SqlParameter) As clsDsOrderDetails

        'creates new dataset and fills it from the table with the given PK and then returns it 

        Dim strSQL As String 'sql statement
        Dim spParam As SqlParameter
        Dim lstrClauses As New List(Of String)
        Try
            strSQL = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty], [DateCreated]" & _
                            " FROM [OrderDetails]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                If TypeOf spParam.Value Is String Then
                    lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] LIKE " & spParam.ParameterName)
                Else
                    lstrClauses.Add("[" & spParam.ParameterName.Trim("@"c) & "] = " & spParam.ParameterName)
                End If
            Next
            If lstrClauses.Count > 0 Then
                strSQL &= " WHERE " & Join(lstrClauses.ToArray, " AND ")
            End If
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                alCommand.Parameters.AddRange(aspParams)
                Using alDataAdapter As New SqlDataAdapter(alCommand)
                    GetRecordLike = New clsDsOrderDetails
                    alDataAdapter.Fill(GetRecordLike, "OrderDetails")
                End Using
            End Using

        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.GetRecord: Error retrieving data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Opens its own connection from g_strConnectionString, so it runs outside any transaction the
    ''' caller holds and commits on its own. Deleting an ID that does not exist affects zero rows
    ''' and raises no error.
    ''' </summary>
    Friend Shared Sub Delete(ByVal guidID As System.Guid)

        'This handles the SQL & connection handling for deleting a single record

        Dim strSQL As String 'sql statement
        Try
            strSQL = "DELETE FROM [OrderDetails]" & _
                            " WHERE [ID] = @ID"
            Using alConnection As New SqlConnection(g_strConnectionString)
                alConnection.Open()
                Using alCommand As New SqlCommand(strSQL, alConnection)
                    alCommand.Parameters.AddWithValue("@ID", guidID)
                    ' The affected-row count returned here is discarded, so the caller cannot tell
                    ' whether a row was removed.
                    alCommand.ExecuteNonQuery()
                End Using
                alConnection.Close()
            End Using
        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.Delete: Error deleting data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Sub

    '---------------------------------------------------------------------------
    Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
                             ByVal guidID As System.Guid)

        'This handles the SQL & connection handling for deleting a single record

        Dim strSQL As String 'sql statement
        Try
            strSQL = "DELETE FROM [OrderDetails]" & _
                            " WHERE [ID] = @ID"
            ' Uses the caller's connection, which must already be open because ExecuteNonQuery
            ' does not open it. The command has no transaction, so SqlClient refuses to run it
            ' while the connection has an active local transaction; the overload taking
            ' stTransaction covers that case.
            Using alCommand As New SqlCommand(strSQL, scConnection)
                alCommand.Parameters.AddWithValue("@ID", guidID)
                alCommand.ExecuteNonQuery()
            End Using
        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.Delete: Error deleting data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Sub

    '---------------------------------------------------------------------------
    Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
                             ByVal stTransaction As SqlTransaction, _
                             ByVal guidID As System.Guid)

        'This handles the SQL & connection handling for deleting a single record

        Dim strSQL As String 'sql statement
        Try
            strSQL = "DELETE FROM [OrderDetails]" & _
                            " WHERE [ID] = @ID"
            ' Enlisting the command in stTransaction makes the delete commit or roll back together
            ' with the caller's other work on that transaction.
            Using alCommand As New SqlCommand(strSQL, scConnection, stTransaction)
                alCommand.Parameters.AddWithValue("@ID", guidID)
                alCommand.ExecuteNonQuery()
            End Using
        Catch eException As Threading.ThreadAbortException
            Throw
        Catch eException As Exception
            Throw New ApplicationException( _
                "clsDbOrderDetails.Delete: Error deleting data from table ""OrderDetails"": " & _
                eException.Message, _
                eException)
        End Try

    End Sub
#End Region

#Region "CustomMethods"
    ''' <summary>
    ''' Returns all lines of one order as an untyped DataTable ordered by item name, leaving out
    ''' DateCreated. guidOrderID has no declared type, so SqlParameter infers the SQL type from the
    ''' value passed; a Guid becomes uniqueidentifier. It opens and closes its own connection and
    ''' has no separate catch for thread aborts.
    ''' </summary>
    Friend Shared Function GetOrderDetail(ByVal guidOrderID) As DataTable
        Try
            Dim strSQL As String = "SELECT [ID], [OrderID], [OrderNumber], [ItemID], [ItemNumber], [ItemName], [Qty] FROM [OrderDetails]"
            strSQL &= " WHERE [OrderID]=@OrderID"
            strSQL &= " ORDER BY [ItemName]"

            Using alConnection As New SqlConnection(g_strConnectionString)

                alConnection.Open()
                Using alCommand As New SqlCommand(strSQL, alConnection)
                    alCommand.Parameters.Add(New SqlParameter("@OrderID", guidOrderID))
                    Using alAdapter As New SqlDataAdapter(alCommand)
                        ' The table is named OrderDetails but is a plain DataTable, so Fill
                        ' creates its columns from the result's schema.
                        GetOrderDetail = New DataTable("OrderDetails")
                        alAdapter.Fill(GetOrderDetail)
                    End Using
                End Using
                alConnection.Close()
            End Using

        Catch eException As Exception
            Throw New ApplicationException("clsDbOrderDetails.GetOrderDetail: Error retrieving data from table ""OrderDetails"": " & eException.Message, eException)
        End Try
    End Function
#End Region

#Region "Classes"
    Partial Friend Class clsDtOrderDetails
        Inherits TypedTableBase(Of clsDrOrderDetails)

#Region "Columns"
        ''' <summary>
        ''' Each column accessor returns a DataColumn held in a field of this class. Callers can
        ''' then address a column without a name string, as in row(table.QtyColumn).
        ''' </summary>
        Public ReadOnly Property IDColumn() As DataColumn
            Get
                Return m_dcID
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property OrderIDColumn() As DataColumn
            Get
                Return m_dcOrderID
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property OrderNumberColumn() As DataColumn
            Get
                Return m_dcOrderNumber
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property ItemIDColumn() As DataColumn
            Get
                Return m_dcItemID
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property ItemNumberColumn() As DataColumn
            Get
                Return m_dcItemNumber
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property ItemNameColumn() As DataColumn
            Get
                Return m_dcItemName
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property QtyColumn() As DataColumn
            Get
                Return m_dcQty
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property DateCreatedColumn() As DataColumn
            Get
                Return m_dcDateCreated
            End Get
        End Property

        '---------------------------------------------------------------------------
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked deleted that have not
                ' yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

        '---------------------------------------------------------------------------
        Default Public ReadOnly Property Item(ByVal index As Integer) As clsDrOrderDetails
            Get
                ' Index is zero-based. An index outside 0 to Count-1 throws from the row
                ' collection, and the cast throws if the row is not a clsDrOrderDetails.
                Return CType(Me.Rows(index), clsDrOrderDetails)
            End Get
        End Property

#End Region

#Region "Events"
#End Region

#Region "New()"
        ''' <summary>
        ''' Creates an empty table named OrderDetails. InitClass runs between BeginInit and EndInit,
        ''' so the schema setup is finished as one batch before the table is used.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "OrderDetails"
            Me.BeginInit()
            InitClass()
            Me.EndInit()
        End Sub

        '---------------------------------------------------------------------------
        Friend Sub New(ByVal table As DataTable)
            ' Copies the name and settings of an existing table but no columns or rows. Case
            ' sensitivity, locale and namespace are copied only when they differ from those of the
            ' source's DataSet, so table must belong to a DataSet.
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then _
                Me.CaseSensitive = table.CaseSensitive
            ' Locales are compared by their names, such as en-US against en-US, rather than as
            ' objects.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then _
                Me.Locale = table.Locale
            If (table.Namespace <> table.DataSet.Namespace) Then _
                Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        '---------------------------------------------------------------------------
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Deserialization constructor: the base class restores schema and data from info, then
            ' InitVars runs, as Clone also does on its copy.
            MyBase.New(info, context)
            InitVars()
        End Sub
#End Region

#Region "Add & NewRow"
        ''' <summary>
        ''' Adds a row made by this table's NewRow. Rows.Add throws if the row belongs to another
        ''' table or has already been added.
        ''' </summary>
        Public Overloads Sub AddOrderDetailsRow(ByVal row As clsDrOrderDetails)
            Me.Rows.Add(row)
        End Sub

        '------------------------------------------------------------------------------
        Public Overloads Function AddOrderDetailsRow( _
                            ByVal ID As System.Guid, _
                            ByVal OrderID As System.Guid, _
                            ByVal OrderNumber As String, _
                            ByVal ItemID As System.Guid, _
                            ByVal ItemNumber As String, _
                            ByVal ItemName As String, _
                            ByVal Qty As Decimal, _
                            ByVal DateCreated As Date) As clsDrOrderDetails

            ' NewRow gives a detached row shaped by this table's columns; the cast requires that
            ' row to be a clsDrOrderDetails.
            Dim orderDetailsRow As clsDrOrderDetails = _
                            CType(Me.NewRow, clsDrOrderDetails)

            ' ItemArray assigns values by column position, so this order (ID, OrderID,
            ' OrderNumber, ItemID, ItemNumber, ItemName, Qty, DateCreated) must follow the table's
            ' column order, the same order the SELECT statements above return.
            Dim columnValuesArray() As Object = New Object() {ID, OrderID, OrderNumber, ItemID, ItemNumber, ItemName, Qty, DateCreated}
            orderDetailsRow.ItemArray = columnValuesArray
            ' The row is added and then returned so the caller can keep using it; its state stays
            ' Added until AcceptChanges.
            Me.Rows.Add(orderDetailsRow)
            Return orderDetailsRow
        End Function

        '------------------------------------------------------------------------------
        Public Overrides Function Clone() As DataTable
            ' DataTable.Clone builds the copy through CreateInstance below, which is why the cast
            ' succeeds. The clone has the schema but no rows, and InitVars then runs on it.
            Dim cln As clsDtOrderDetails = CType(MyBase.Clone, clsDtOrderDetails)
            cln.InitVars()
            Return cln
        End Function

        '------------------------------------------------------------------------------
        Protected Overrides Function CreateInstance() As DataTable
            ' The base class calls this whenever it needs a fresh table of this type, as in Clone.
            ' The parameterless constructor gives that table the OrderDetails name and runs
            ' InitClass.
            Return New clsDtOrderDetails()
        End Function
#End Region

    End Class
#End Region
End Class
