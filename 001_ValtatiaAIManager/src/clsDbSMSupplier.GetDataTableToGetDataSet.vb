' Reads rows of the SQL Server [Supplier] table into a typed supplier table or data set, always
' selecting the same 31 columns in a fixed order. Each reader builds its SELECT text and adds an
' optional WHERE clause, built either from caller-supplied SqlParameters or from a single
' SupplierID. The sorted variants also add an ORDER BY clause. Column names that come from a
' caller, in a parameter name or in the sort text, are checked against s_astrSupplierColumns
' through SupplierColumnSql or SupplierOrderBySql, so only listed column names and ASC or DESC
' reach the SQL text. Each call opens its own connection from g_strConnectionStringBrivoRix, fills
' a new result object and disposes everything before returning; the read-only column list is the
' only shared state.
#Region "Imports"

Imports System
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Threading

#End Region 'Imports

Partial Friend NotInheritable Class clsDbSMSupplier

#Region "Methods"

    #Region "GetDataTable"

    ''' <summary>
    ''' Returns data as a clsDtSMSupplier data table. Column order is [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]
    ''' </summary>
    ''' <returns>clsDtSMSupplier</returns>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDtSMSupplier
        ' Filters with equality on every supplied parameter and sorts by strOrderBy. For example,
        ' GetDataTableSort("Name DESC", New SqlParameter("@CurrencyID", 3)) runs the SELECT with
        ' WHERE [CurrencyID] = @CurrencyID ORDER BY [Name] DESC.
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            ' Column order here matches s_astrSupplierColumns; keep the two in step when a column
            ' is added or removed.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                ' A name without a leading '@' is rejected before any SQL is built. Trim then
                ' strips every leading and trailing '@', so "@@Name@" also resolves to the Name
                ' column, while the clause keeps the full parameter name.
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                ' SupplierColumnSql returns the canonical bracketed column or throws, so "@name"
                ' yields "[Name] = @name". The right-hand side stays the caller's own parameter
                ' name so it binds to the same SqlParameter added below.
                lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
            Next
            ' With no parameters the WHERE clause is omitted and every row is returned. Two
            ' parameters give, for example, WHERE [IsMill] = @IsMill AND [CurrencyID] =
            ' @CurrencyID, in the order passed.
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
            ' The sort text must name at least one column. SupplierOrderBySql throws on Nothing or
            ' an empty string, and the catch below turns that into the wrapped
            ' ApplicationException.
            strSQL &= " ORDER BY " & SupplierOrderBySql(strOrderBy)

            ' Each call uses its own connection. The Using blocks dispose the connection, command
            ' and adapter even when Fill throws.
            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    ' The caller's SqlParameter objects themselves are added, so their types and
                    ' values come straight from the caller and values never enter the SQL text.
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataTableSort = New clsDtSMSupplier
                        ' Because the connection is already open, Fill runs the query on it and
                        ' leaves it open. The result is always a new table, which is empty when no
                        ' row matches.
                        da.Fill(GetDataTableSort)
                    End Using
                End Using

                ' Close runs only on success. On an exception it is skipped, and disposal at the
                ' end of the Using block closes the connection instead.
                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            ' Thread aborts are rethrown as they are, so they are not wrapped into
            ' ApplicationException like other errors.
            Throw
        Catch e As Exception
            ' Every other failure is rethrown as an ApplicationException whose message starts with
            ' this prefix and whose inner exception is the original. This includes an unknown
            ' column, a malformed sort text and a missing '@'.
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Same filtering as the equality reader, but string values are matched with LIKE. No ORDER BY
    ''' is added, so row order is whatever the server returns.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams As SqlParameter()) As clsDtSMSupplier
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                ' The operator is chosen from the value's runtime type, and only a String value
                ' uses LIKE. The code adds no wildcard itself, so "Mill%" matches names beginning
                ' with Mill, while "Mill" carries no wildcard of its own. A Nothing or DBNull
                ' value is not a String and takes the equality branch.
                If TypeOf ldb.Value Is String Then
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " LIKE " & ldb.ParameterName)
                Else
                    ' Numbers, dates, booleans and other non-string values are compared with =.
                    ' Under SQL Server's default ANSI_NULLS setting, an = comparison against a
                    ' NULL value matches no row.
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
                End If
            Next
            ' Conditions are joined with AND, so mixing LIKE and = terms narrows the result. No
            ' parameters returns every row.
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataTableLike = New clsDtSMSupplier
                        da.Fill(GetDataTableLike)
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Combines the LIKE-or-equals filter of GetDataTableLike with the validated ORDER BY of
    ''' GetDataTableSort.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDtSMSupplier
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                If TypeOf ldb.Value Is String Then
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " LIKE " & ldb.ParameterName)
                Else
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
                End If
            Next
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
            ' Appended only after any WHERE clause, because SQL needs ORDER BY last. An empty sort
            ' text throws here.
            strSQL &= " ORDER BY " & SupplierOrderBySql(strOrderBy)

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataTableLikeSort = New clsDtSMSupplier
                        da.Fill(GetDataTableLikeSort)
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Looks up rows by SupplierID alone. No caller-supplied column names are involved, so no name
    ''' validation step is needed.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal intSupplierID As Int32) As clsDtSMSupplier
        Try

            Dim strSQL As String
            ' The filter is fixed in the text, and the value is bound through @SupplierID below.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID"

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    ' AddWithValue infers the SQL type from the Int32 argument, giving an int
                    ' parameter. An ID with no matching row yields an empty table, not an error.
                    cmdDb.Parameters.AddWithValue("@SupplierID", intSupplierID)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataTable = New clsDtSMSupplier
                        da.Fill(GetDataTable)
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup by SupplierID, with an ORDER BY built from strOrderBy.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal intSupplierID As Int32) As clsDtSMSupplier
        Try

            Dim strSQL As String
            ' SupplierOrderBySql runs during this concatenation. A bad sort text therefore throws
            ' before a connection is created, and the catch below wraps it.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID ORDER BY " & SupplierOrderBySql(strOrderBy)

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddWithValue("@SupplierID", intSupplierID)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataTableSort = New clsDtSMSupplier
                        da.Fill(GetDataTableSort)
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    #End Region 'GetDataTable 

    #Region "GetDataSet"

    ''' <summary>
    ''' Returns a typed data set containing the selected data. Column order is [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]
    ''' </summary>
    ''' <returns>Typed data set: clsDsSMSupplier</returns>
    Friend Shared Function GetDataSet() As clsDsSMSupplier
        ' Returns every row with no filter or sort, filled into a new typed data set rather than a
        ' standalone table.
        Try
            Dim strSQL As String
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSet = New clsDsSMSupplier
                        ' The table name argument makes Fill put the rows into the data set table
                        ' named "Supplier". If the typed set defines no such table, Fill creates
                        ' one with that name.
                        da.Fill(GetDataSet, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Unfiltered read of the whole table, ordered by strOrderBy, into a new typed data set.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsSMSupplier
        Try
            Dim strSQL As String
            ' ORDER BY follows FROM directly because there is no WHERE clause. For example, "Name,
            ' SupplierID desc" becomes ORDER BY [Name], [SupplierID] DESC.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] ORDER BY " & SupplierOrderBySql(strOrderBy)

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSetSort = New clsDsSMSupplier
                        da.Fill(GetDataSetSort, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Data set counterpart of the equality filter: each parameter adds an = condition, and no sort
    ''' is applied.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal ParamArray aspParams As SqlParameter()) As clsDsSMSupplier
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                ' Equality is used even for string values here, unlike GetDataSetLike.
                lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
            Next
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSet = New clsDsSMSupplier
                        da.Fill(GetDataSet, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Equality filter plus validated ORDER BY, returned as a typed data set. The parameter and
    ''' sort rules are the same as in the parameterised GetDataTableSort.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMSupplier
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
            Next
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
            strSQL &= " ORDER BY " & SupplierOrderBySql(strOrderBy)

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSetSort = New clsDsSMSupplier
                        da.Fill(GetDataSetSort, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Filters with LIKE for string values and = for all others, into a typed data set, without
    ''' sorting.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams As SqlParameter()) As clsDsSMSupplier
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                ' Same runtime-type test as the table readers: only String values switch to LIKE.
                If TypeOf ldb.Value Is String Then
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " LIKE " & ldb.ParameterName)
                Else
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
                End If
            Next
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSetLike = New clsDsSMSupplier
                        da.Fill(GetDataSetLike, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Data set form of GetDataTableLikeSort: a LIKE-or-equals filter followed by a validated ORDER
    ''' BY.
    ''' </summary>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams As SqlParameter()) As clsDsSMSupplier
        Try
            Dim strSQL As String
            Dim lstrWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each ldb As SqlParameter In aspParams
                If Not ldb.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & ldb.ParameterName)
                If TypeOf ldb.Value Is String Then
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " LIKE " & ldb.ParameterName)
                Else
                    lstrWhere.Add(SupplierColumnSql(ldb.ParameterName.Trim("@"c)) & " = " & ldb.ParameterName)
                End If
            Next
            If lstrWhere.Count > 0 Then strSQL &= " WHERE " & Join(lstrWhere.ToArray, " AND ")
            strSQL &= " ORDER BY " & SupplierOrderBySql(strOrderBy)

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddRange(aspParams)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSetLikeSort = New clsDsSMSupplier
                        da.Fill(GetDataSetLikeSort, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Data set form of the lookup by SupplierID. When no row matches, the "Supplier" table in the
    ''' set is left empty.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal intSupplierID As Int32) As clsDsSMSupplier
        Try

            Dim strSQL As String
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID"

            Using cnDb As New SqlConnection(g_strConnectionStringBrivoRix)
                cnDb.Open()

                Using cmdDb As New SqlCommand(strSQL, cnDb)
                    cmdDb.Parameters.AddWithValue("@SupplierID", intSupplierID)

                    Using da As New SqlDataAdapter(cmdDb)
                        GetDataSet = New clsDsSMSupplier
                        da.Fill(GetDataSet, "Supplier")
                    End Using
                End Using

                cnDb.Close()
            End Using            'SQL Connection
        Catch e As ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & e.Message, e)
        End Try
    End Function
    #End Region 'GetDataSet 

    ''' <summary>
    ''' Canonical spellings of every column the readers select, in the same order as their select
    ''' lists. SupplierColumnSql accepts only these names, for both filter parameter names and sort
    ''' columns, and all calls share the list read-only.
    ''' </summary>
    Private Shared ReadOnly s_astrSupplierColumns As String() = {"SupplierID", "Name", "SupplierTypeID", "CurrencyID", "ExternalReference", "TaxCodeID", "CreatedBy", "CreatedOn", "UpdatedBy", "UpdatedOn", "System", "SystemKey", "Version", "PaymentTermsID", "IsMill", "IsTransport", "EDIFileFormat", "EDIReference", "EDIEMail", "EDISubjectHeaderSuffix", "RollRefReference", "RollRefEDIEmail", "RollReferenceInterface", "POEDIReference", "POEDIEmail", "POEDIInterfaceOut", "POEDIInterfaceIn", "POEDIReferenceReturn", "POEDIEmailReturn", "FacilityID", "IsEstimateSupplier"}

    ''' <summary>
    ''' Maps a caller-given column name to its bracketed canonical form or throws. Matching ignores
    ''' case and surrounding whitespace, so " supplierid ", "[SUPPLIERID]" and "SupplierID" all
    ''' return "[SupplierID]". The returned text is always built from the list entry, never from the
    ''' input.
    ''' </summary>
    Private Shared Function SupplierColumnSql(ByVal strName As String) As String
        ' Nothing is treated as an empty name, which matches no column and so reaches the throw
        ' below.
        Dim strColumnName As String = If(strName, String.Empty).Trim()
        ' One pair of enclosing brackets is removed, so names the caller has already quoted are
        ' accepted. "[]" becomes empty and is rejected.
        If strColumnName.Length >= 2 AndAlso strColumnName.StartsWith("[") AndAlso strColumnName.EndsWith("]") Then strColumnName = strColumnName.Substring(1, strColumnName.Length - 2)
        For Each strColumn As String In s_astrSupplierColumns
            ' Returns on the first case-insensitive match. The list spellings differ by more than
            ' case, so at most one entry can match.
            If String.Equals(strColumn, strColumnName, StringComparison.OrdinalIgnoreCase) Then Return "[" & strColumn & "]"
        Next
        ' The message shows the original input, not the trimmed or unbracketed form.
        Throw New ApplicationException("Unknown column for table ""Supplier"": " & strName)
    End Function

    ''' <summary>
    ''' Converts a comma-separated sort text into a validated ORDER BY list. Each item is a column
    ''' name, optionally followed by ASC or DESC in any case; the direction is emitted in upper
    ''' case, and an item without one is left to the server's ascending default. For example, "name
    ''' desc, [CurrencyID]" returns "[Name] DESC, [CurrencyID]".
    ''' </summary>
    Private Shared Function SupplierOrderBySql(ByVal strOrderBy As String) As String
        Dim lstrItems As New List(Of String)
        ' Splitting Nothing or an empty string still yields one empty item, which then throws, so
        ' the method never returns an empty list. A trailing comma likewise yields an empty item
        ' and throws.
        For Each strItem As String In If(strOrderBy, String.Empty).Split(","c)
            ' Runs of spaces or tabs separate the parts and empty pieces are dropped, so "Name
            ' DESC" and "Name" followed by a tab and "DESC" both give two parts.
            Dim astrParts As String() = strItem.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' Zero parts means an empty item, and more than two means extra words such as "Name
            ' DESC X". Either case rejects the whole sort text.
            If astrParts.Length < 1 OrElse astrParts.Length > 2 Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            ' The column part goes through the same list check as filter names, so an unknown
            ' column throws with the column-specific message.
            Dim strItemSql As String = SupplierColumnSql(astrParts(0))
            If astrParts.Length = 2 Then
                ' Any second word other than ASC or DESC is rejected rather than copied into the
                ' SQL.
                If String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then
                    strItemSql &= " " & astrParts(1).ToUpperInvariant()
                Else
                    Throw New ApplicationException("Invalid sort order: " & strOrderBy)
                End If
            End If
            lstrItems.Add(strItemSql)
        Next
        ' Items are joined in the order given, so the first column is the primary sort key.
        Return Join(lstrItems.ToArray, ", ")
    End Function

#End Region 'Methods

End Class
