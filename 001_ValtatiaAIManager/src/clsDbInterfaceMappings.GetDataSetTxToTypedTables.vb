Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbInterfaceMappings

#Region " GetDataSet Methods "

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing all records in the [InterfaceMappings] table, sorted according to the specified [OrderBy] statement.
    ''' </summary>
    ''' <param name="strOrderBy">Specifies the order of the retrieved records, in Transact-SQL format.</param>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    ''' <remarks>[InterfaceMappings] is retrieved according to the specified &lt;paramref name="strOrderBy"/&gt; statement.</remarks>
    Friend Shared Function GetDataSetSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        'set default return value
        GetDataSetSort = Nothing

        ' Every failure is rethrown, so the Nothing assigned above never reaches a caller. A
        ' caller receives either a filled dataset or an exception.
        Try
            'get all records in table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstWhere As New List(Of String)
            For Each argparam As SqlParameter In aspParams
                ' The name has to carry the "@" because it serves as both the SQL placeholder and,
                ' once stripped, the column name.
                If Not argparam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & argparam.ParameterName)
                ' The parameter name without its "@" becomes the column name, so @InterfaceID
                ' produces [InterfaceID] = @InterfaceID. Trim also strips trailing "@" characters,
                ' and all conditions are joined with AND.
                lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] = " & argparam.ParameterName)
            Next
            ' When no parameters are passed there is no WHERE clause, and every row in the table
            ' is returned.
            If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")
            ' The order text is appended exactly as given, so it must be a valid ORDER BY list
            ' such as "[SourceValue] ASC". An empty string leaves a bare ORDER BY, and the
            ' resulting SQL error surfaces as the wrapped ApplicationException.
            strSQL &= " ORDER BY " & strOrderBy

            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                ' The caller's own parameter objects are attached to this command, so none of them
                ' may already belong to another command's parameter collection.
                scmdTable.Parameters.AddRange(aspParams)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetDataSetSort = New clsDsInterfaceMappings
                    ' Filling into the table name "InterfaceMappings" sends rows into the typed
                    ' table of that name rather than a new table called "Table".
                    sdaTable.Fill(GetDataSetSort, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

#End Region

#Region " GetDataSetLike Methods "

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing all records in the [InterfaceMappings] table that match all specified conditions.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    Friend Shared Function GetDataSetLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        'set default return value
        GetDataSetLike = Nothing

        Try
            'get all records in table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstWhere As New List(Of String)
            For Each argparam As SqlParameter In aspParams
                If Not argparam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & argparam.ParameterName)
                ' String values are compared with LIKE, so callers can pass % and _ wildcards.
                ' Every other value uses =, and a DBNull value compared with = matches no rows
                ' under the default ANSI_NULLS setting.
                If TypeOf (argparam.Value) Is String Then
                    lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] LIKE " & argparam.ParameterName)
                Else
                    lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] = " & argparam.ParameterName)
                End If
            Next
            ' With no parameters this returns the whole table in no guaranteed order, because no
            ' ORDER BY is added.
            If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                scmdTable.Parameters.AddRange(aspParams)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetDataSetLike = New clsDsInterfaceMappings
                    sdaTable.Fill(GetDataSetLike, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing all records in the [InterfaceMappings] table that match all specified conditions.
    ''' </summary>
    ''' <param name="strOrderBy">Specifies the order of the retrieved records, in Transact-SQL format.</param>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    Friend Shared Function GetDataSetLikeSort(strOrderBy As String, scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        'set default return value
        GetDataSetLikeSort = Nothing

        Try
            'get all records in table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstWhere As New List(Of String)
            For Each argparam As SqlParameter In aspParams
                If Not argparam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & argparam.ParameterName)
                ' A parameter whose Value is Nothing is not a String, so it falls through to the =
                ' comparison.
                If TypeOf (argparam.Value) Is String Then
                    lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] LIKE " & argparam.ParameterName)
                Else
                    lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] = " & argparam.ParameterName)
                End If
            Next
            If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")
            ' The ORDER BY is added after the WHERE clause because T-SQL requires that clause
            ' order.
            strSQL &= " ORDER BY " & strOrderBy

            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                scmdTable.Parameters.AddRange(aspParams)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetDataSetLikeSort = New clsDsInterfaceMappings
                    sdaTable.Fill(GetDataSetLikeSort, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

#End Region

#Region " GetRecord Methods "

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing a single record in the [InterfaceMappings] table that matches the specified [ID], if any.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <param name="guidID">The [ID] of the record to retrieve.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    ''' <remarks>The returned dataset contains no records if no record matches the specified [ID].</remarks>
    Friend Shared Function GetDataSet(scConnection As SqlConnection, stTransaction As SqlTransaction, guidID As Guid) As clsDsInterfaceMappings

        'set default return value
        GetDataSet = Nothing

        Try
            'get specific record from table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"
            ' This runs the same query as GetRecord; only the method name in the error message
            ' differs.
            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                ' AddWithValue infers uniqueidentifier from the Guid. An ID that does not exist
                ' gives an empty table, not an error.
                scmdTable.Parameters.AddWithValue("@ID", guidID)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetDataSet = New clsDsInterfaceMappings
                    sdaTable.Fill(GetDataSet, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetDataSet: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing a single record in the [InterfaceMappings] table that matches the specified [ID], if any.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <param name="guidID">The [ID] of the record to retrieve.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    ''' <remarks>The returned dataset contains no records if no record matches the specified [ID].</remarks>
    Friend Shared Function GetRecord(scConnection As SqlConnection, stTransaction As SqlTransaction, guidID As Guid) As clsDsInterfaceMappings

        'set default return value
        GetRecord = Nothing

        Try
            'get specific record from table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings] WHERE [ID] = @ID"
            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                scmdTable.Parameters.AddWithValue("@ID", guidID)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetRecord = New clsDsInterfaceMappings
                    sdaTable.Fill(GetRecord, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing a single record in the [InterfaceMappings] table that match all specified conditions.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    ''' <remarks>The returned dataset contains no records if no record matches the specified conditions.</remarks>
    Friend Shared Function GetRecord(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        'set default return value
        GetRecord = Nothing

        Try
            'get specific record from table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstWhere As New List(Of String)
            ' Despite the single-record wording, every matching row is returned, and nothing
            ' limits the result to one.
            For Each argparam As SqlParameter In aspParams
                If Not argparam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & argparam.ParameterName)
                lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] = " & argparam.ParameterName)
            Next
            If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                scmdTable.Parameters.AddRange(aspParams)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetRecord = New clsDsInterfaceMappings
                    sdaTable.Fill(GetRecord, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

#End Region

#Region " GetRecordLike Methods "

    ''' <summary>
    ''' Retrieves a complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset containing a single record in the [InterfaceMappings] table that match all specified conditions.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <returns>The complete &lt;see cref="clsDsInterfaceMappings"/&gt; dataset.</returns>
    ''' <remarks>The returned dataset contains no records if no record matches the specified conditions.</remarks>
    Friend Shared Function GetRecordLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDsInterfaceMappings

        'set default return value
        GetRecordLike = Nothing

        Try
            'get specific record from table
            Dim strSQL As String = "SELECT [ID], [InterfaceID], [MappingTypeID], [SourceValue], [SourceDesc], [DestinationValue], [DestinationDesc] FROM [InterfaceMappings]"

            Dim lstWhere As New List(Of String)
            For Each argparam As SqlParameter In aspParams
                If Not argparam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & argparam.ParameterName)
                ' Wildcards in string values apply here too, so a value containing % or _ can
                ' match many rows.
                If TypeOf (argparam.Value) Is String Then
                    lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] LIKE " & argparam.ParameterName)
                Else
                    lstWhere.Add("[" & argparam.ParameterName.Trim("@"c) & "] = " & argparam.ParameterName)
                End If
            Next
            If lstWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstWhere.ToArray, " AND ")

            Using scmdTable As New SqlCommand(strSQL, scConnection, stTransaction)
                scmdTable.Parameters.AddRange(aspParams)
                Using sdaTable As New SqlDataAdapter(scmdTable)
                    GetRecordLike = New clsDsInterfaceMappings
                    sdaTable.Fill(GetRecordLike, "InterfaceMappings")
                End Using
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.GetRecord: Error retrieving data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Function

#End Region

#Region " Delete Methods "

    ''' <summary>
    ''' Deletes the record in the [InterfaceMappings] table that matches the specified [ID], if any.
    ''' </summary>
    ''' <param name="guidID">The [ID] of the record to delete.</param>
    ''' <remarks>This method opens and closes the underlying database connection.</remarks>
    Friend Shared Sub Delete(guidID As Guid)

        Try
            'delete specific record from table
            Dim strSQL As String = "DELETE FROM [InterfaceMappings] WHERE [ID] = @ID"
            ' This overload opens its own connection from g_strConnectionString, so the delete
            ' runs outside any transaction the caller holds.
            Using scCnn As New SqlConnection(g_strConnectionString)
                scCnn.Open()
                Using scmdDel As New SqlCommand(strSQL, scCnn)
                    scmdDel.Parameters.AddWithValue("@ID", guidID)
                    ' Deleting an ID that does not exist affects zero rows and raises no error,
                    ' and the affected count is ignored.
                    scmdDel.ExecuteNonQuery()
                End Using
                ' Leaving the Using block would also close the connection. This call only closes
                ' it one step earlier.
                scCnn.Close()
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.Delete: Error deleting data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the record in the [InterfaceMappings] table that matches the specified [ID], if any.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="guidID">The [ID] of the record to delete.</param>
    Friend Shared Sub Delete(scConnection As SqlConnection, guidID As Guid)

        Try
            'delete specific record from table
            Dim strSQL As String = "DELETE FROM [InterfaceMappings] WHERE [ID] = @ID"
            ' No transaction is set on this command. If scConnection has a pending local
            ' transaction, SqlClient rejects ExecuteNonQuery with an InvalidOperationException,
            ' which is then wrapped below. Use the transaction overload in that case.
            Using scmdDel As New SqlCommand(strSQL, scConnection)
                scmdDel.Parameters.AddWithValue("@ID", guidID)
                scmdDel.ExecuteNonQuery()
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.Delete: Error deleting data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the record in the [InterfaceMappings] table that matches the specified [ID], if any.
    ''' </summary>
    ''' <param name="scConnection">A valid (open) &lt;see cref="SqlConnection"/&gt; object.</param>
    ''' <param name="stTransaction">A valid (started) &lt;see cref="SqlTransaction"/&gt; object or [Nothing]/[Null] if no transaction is open.</param>
    ''' <param name="guidID">The [ID] of the record to delete.</param>
    Friend Shared Sub Delete(scConnection As SqlConnection, stTransaction As SqlTransaction, guidID As Guid)

        Try
            'delete specific record from table
            Dim strSQL As String = "DELETE FROM [InterfaceMappings] WHERE [ID] = @ID"
            ' Use this overload inside a transaction, so the delete commits or rolls back together
            ' with the caller's other work.
            Using scmdDel As New SqlCommand(strSQL, scConnection, stTransaction)
                scmdDel.Parameters.AddWithValue("@ID", guidID)
                scmdDel.ExecuteNonQuery()
            End Using
        Catch exThread As Threading.ThreadAbortException
            'preserve this exception but do not log it
            Throw
        Catch exAll As Exception
            'catch any other error and throw a new exception
            Throw New ApplicationException("clsDbInterfaceMappings.Delete: Error deleting data from table ""InterfaceMappings"": " & exAll.Message, exAll)
        End Try

    End Sub

#End Region

#Region " Commonly Used Methods "

    ''' <summary>
    ''' Method to get appropriate value from mapping dt
    ''' </summary>
    Friend Shared Function GetMappingDestinationValue(dtInterfaceMappings As DataTable, intMappingTypeID As Integer, strSourceValue As String) As String
        ' This default is what callers see on every path that does not find a match.
        Dim strDestinationValue As String = ""
        Try
            If Not dtInterfaceMappings Is Nothing Then
                ' The filter uses DataTable.Select expression syntax, not SQL. The source value is
                ' wrapped in single quotes with each quote doubled, so O'Neil becomes 'O''Neil'
                ' and stays one literal. The integer type ID is inserted bare, e.g.
                ' MappingTypeID=3 AND SourceValue='O''Neil'.
                Dim arrInterfaceMappings As DataRow() = dtInterfaceMappings.Select("MappingTypeID=" & intMappingTypeID.ToString & " AND SourceValue='" & Replace(strSourceValue, "'", "''") & "'")
                If arrInterfaceMappings.Length > 0 Then
                    ' Only the first matching row is used, so when duplicate mappings exist the
                    ' first one in table order wins. Concatenating with "" turns a DBNull
                    ' destination into an empty string instead of throwing on the conversion.
                    strDestinationValue = arrInterfaceMappings(0).Item("DestinationValue") & ""
                End If
            End If
        Catch ex As Exception

        End Try
        ' An empty string comes back when the table is Nothing, when no row matches, or when any
        ' error occurs. Callers cannot tell these cases apart from a mapping whose destination is
        ' empty.
        Return strDestinationValue
    End Function

#End Region

    Partial Friend Class clsDtInterfaceMappings
        Inherits TypedTableBase(Of clsDrInterfaceMappings)

#Region " Constructors "

        Public Sub New()
            MyBase.New()
            Me.TableName = "InterfaceMappings"
            ' BeginInit and EndInit bracket the column setup so it is applied as one
            ' initialization of the table.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Friend Sub New(table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' dataset's values, so the table otherwise keeps following its dataset. The source
            ' table must belong to a DataSet, because table.DataSet is dereferenced here.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
            If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            ' Only table-level settings are copied; columns and rows from the source table are
            ' not.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
            ' The base constructor restores the table from the serialization info before InitVars
            ' runs.
            MyBase.New(info, context)
            InitVars()
        End Sub

#End Region

#Region " Column Properties "

        ''' <summary>
        ''' Gets the [ID] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property IDColumn As DataColumn
            Get
                Return m_dcID
            End Get
        End Property

        ''' <summary>
        ''' Gets the [InterfaceID] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property InterfaceIDColumn As DataColumn
            Get
                Return m_dcInterfaceID
            End Get
        End Property

        ''' <summary>
        ''' Gets the [MappingTypeID] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property MappingTypeIDColumn As DataColumn
            Get
                Return m_dcMappingTypeID
            End Get
        End Property

        ''' <summary>
        ''' Gets the [SourceValue] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property SourceValueColumn As DataColumn
            Get
                Return m_dcSourceValue
            End Get
        End Property

        ''' <summary>
        ''' Gets the [SourceDesc] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property SourceDescColumn As DataColumn
            Get
                Return m_dcSourceDesc
            End Get
        End Property

        ''' <summary>
        ''' Gets the [DestinationValue] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property DestinationValueColumn As DataColumn
            Get
                Return m_dcDestinationValue
            End Get
        End Property

        ''' <summary>
        ''' Gets the [DestinationDesc] column.
        ''' </summary>
        <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property DestinationDescColumn As DataColumn
            Get
                Return m_dcDestinationDesc
            End Get
        End Property

#End Region

#Region " Row Properties "

        Public ReadOnly Property Count As Integer
            Get
                ' This returns the same value as Rows.Count.
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As clsDrInterfaceMappings
            Get
                ' The index follows Rows order, so an out-of-range index throws. A row that is not
                ' a clsDrInterfaceMappings fails the cast.
                Return CType(Me.Rows(index), clsDrInterfaceMappings)
            End Get
        End Property

#End Region

#Region " Events "

#End Region

#Region " Methods "

        Public Overloads Sub AddInterfaceMappingsRow(row As clsDrInterfaceMappings)
            ' The row must not already belong to a table; a row created by another table's NewRow
            ' is rejected.
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddInterfaceMappingsRow(ID As Guid, InterfaceID As Integer, MappingTypeID As Integer, SourceValue As String, SourceDesc As String, DestinationValue As String, DestinationDesc As String) As clsDrInterfaceMappings
            ' The cast requires NewRow to produce a clsDrInterfaceMappings for this table.
            Dim rowInterfaceMappings As clsDrInterfaceMappings = CType(Me.NewRow, clsDrInterfaceMappings)
            ' ItemArray assigns by position, so this order must match the column order: ID,
            ' InterfaceID, MappingTypeID, SourceValue, SourceDesc, DestinationValue,
            ' DestinationDesc.
            Dim aobjColumnValues() As Object = {ID, InterfaceID, MappingTypeID, SourceValue, SourceDesc, DestinationValue, DestinationDesc}
            rowInterfaceMappings.ItemArray = aobjColumnValues
            ' Constraint or type violations in the new values raise their exception here, when the
            ' row is added.
            Me.Rows.Add(rowInterfaceMappings)
            Return rowInterfaceMappings
        End Function

#End Region

    End Class

End Class
