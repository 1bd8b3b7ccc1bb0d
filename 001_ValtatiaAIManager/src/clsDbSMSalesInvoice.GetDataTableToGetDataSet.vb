Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoice
    ''' <summary>
    ''' Selects rows from the SalesInvoice.
    ''' </summary>
    ''' <param name="strOrderBy">
    ''' field to order by
    ''' </param>
    ''' <param name="aspParams"></param>
    ''' <returns>DataTable of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
        ' Builds "SELECT ... FROM [SalesInvoice] WHERE ... ORDER BY ..." with one equality
        ' test per parameter, then fills a new typed table over its own connection. With no
        ' parameters there is no WHERE clause, so every row comes back, sorted.
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            ' Calling with no extra arguments gives an empty array, but passing Nothing as the
            ' whole array makes For Each throw a NullReferenceException, which the outer Catch
            ' wraps.
            For Each spParam In aspParams

                ' This check runs before any connection is opened, so a badly named parameter
                ' fails without a database round trip. The ApplicationException thrown here is
                ' caught by the outer Catch and wrapped again, so callers find it as the
                ' InnerException.
                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' The parameter name doubles as the column name. For example, "@CustomerID"
                ' becomes "[CustomerID] = @CustomerID". The text after the '@' must therefore
                ' name a column of SalesInvoice, or the statement fails at Fill.
                colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next

            If colParams.Count > 0 Then
                ' Two parameters give, e.g., " WHERE [StatusID] = @StatusID AND [CustomerID] =
                ' @CustomerID", so a row must satisfy every condition.
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            ' strOrderBy is inserted into the statement as text, not as a parameter, so it
            ' must be a valid ORDER BY list such as "[InvoiceDate] DESC, [Name]". An empty
            ' string leaves "ORDER BY " with nothing after it, and the statement fails at
            ' Fill.
            strSQL &= " ORDER BY " & strOrderBy

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                ' The connection is opened explicitly. Fill leaves an already open connection
                ' open, so closing is left to the lines below.
                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    ' These are the same SqlParameter objects whose names were written into
                    ' the WHERE clause, so each placeholder gets the value passed with it.
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataTable
                        GetDataTableSort = New clsDtSMSalesInvoice()
                        ' Fill adds the selected rows to the typed table, matching columns by
                        ' name. When no rows match, the table is returned empty rather than as
                        ' Nothing.
                        sqlDA.Fill(GetDataTableSort)
                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            ' The abort is rethrown unchanged so it keeps its own type; every other error is
            ' wrapped in ApplicationException below.
            Throw

        Catch excError As Exception
            ' The wrapper copies the original Message into its own text and keeps the original
            ' error as InnerException.
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

    ''' <summary>
    ''' Selects rows from the SalesInvoice and filters the result using LIKE.
    ''' </summary>
    ''' <param name="aspParams"></param>
    ''' <returns>DataTable of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
        ' This works like the equality filter of GetDataTableSort but has no ORDER BY, and
        ' string-valued parameters are matched with LIKE. Row order is whatever the server
        ' returns.
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            ' Each parameter is validated and turned into a condition in the same way as in
            ' GetDataTableSort.
            For Each spParam In aspParams

                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' Only the .NET type of Value chooses the operator: a String gets LIKE, and
                ' anything else, including DBNull.Value, gets =. No wildcards are added here.
                ' The caller puts them in the value, e.g. "INV%" for names starting with INV,
                ' and a string with no wildcards has to match the whole column text.
                If TypeOf spParam.Value Is String Then
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    ' A Value of DBNull.Value produces "[col] = NULL", which matches no rows
                    ' under SQL Server's default ANSI_NULLS setting.
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            If colParams.Count > 0 Then
                ' Conditions are joined with AND, so LIKE and = tests can be mixed in one
                ' call.
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataTable
                        GetDataTableLike = New clsDtSMSalesInvoice()
                        ' An empty result leaves the new table empty rather than returning
                        ' Nothing.
                        sqlDA.Fill(GetDataTableLike)
                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

    ''' <summary>
    ''' Selects rows from the SalesInvoice and filters the result using LIKE.
    ''' </summary>
    ''' <param name="strOrderBy">
    ''' field to order by
    ''' </param>
    ''' <param name="aspParams"></param>
    ''' <returns>DataTable of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoice
        ' This combines the LIKE filter of GetDataTableLike with the ORDER BY of
        ' GetDataTableSort. With no parameters it returns every row, sorted.
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            For Each spParam In aspParams

                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' String values get LIKE and all other values get =, with wildcards supplied
                ' by the caller in the value.
                If TypeOf spParam.Value Is String Then
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            If colParams.Count > 0 Then
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            ' This has to come after the WHERE clause, because SQL only accepts ORDER BY
            ' there. The same text rules for strOrderBy apply as in GetDataTableSort.
            strSQL &= " ORDER BY " & strOrderBy

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataTable
                        GetDataTableLikeSort = New clsDtSMSalesInvoice()
                        sqlDA.Fill(GetDataTableLikeSort)
                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

    ''' <summary>
    ''' Selects a single row from the SalesInvoice.
    ''' </summary>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <returns>
    ''' DataTable of the row from the SalesInvoice.
    ''' </returns>
    Friend Shared Function GetDataTable(ByVal intSalesInvoiceID As Integer) As clsDtSMSalesInvoice
        ' Returns the rows whose SalesInvoiceID equals the argument. An unknown ID gives an
        ' empty table, not an error.
        Try
            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    ' AddWithValue infers SqlDbType.Int from the Integer argument, so the
                    ' comparison is integer to integer.
                    sqlComm.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataTable
                        GetDataTable = New clsDtSMSalesInvoice()
                        sqlDA.Fill(GetDataTable)
                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

    ''' <summary>
    ''' Selects a single row from the SalesInvoice.
    ''' </summary>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <param name="strOrderBy">
    ''' field to order by
    ''' </param>
    ''' <returns>
    ''' DataTable of the row from the SalesInvoice.
    ''' </returns>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal intSalesInvoiceID As Integer) As clsDtSMSalesInvoice
        ' This overload is picked when the second argument is an Integer. A SqlParameter, or
        ' no second argument at all, selects the ParamArray version instead. ORDER BY only
        ' orders the rows that share this ID.
        Try
            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID ORDER BY " & strOrderBy

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    ' The ID travels as a parameter, while the sort text does not.
                    sqlComm.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataTable
                        GetDataTableSort = New clsDtSMSalesInvoice()
                        sqlDA.Fill(GetDataTableSort)
                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

    ''' <summary>
    ''' Selects rows from the SalesInvoice.
    ''' </summary>
    ''' <returns>DataSet of all rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataSet() As clsDsSMSalesInvoice
        ' Has no filter and no sort, so it returns every invoice row.
        Try
            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSet = New clsDsSMSalesInvoice()
                        ' The table name sends the rows into the DataSet table named
                        ' "SalesInvoice". If the DataSet had no such table, Fill would create
                        ' one.
                        sqlDA.Fill(GetDataSet, "SalesInvoice")
                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

    ''' <summary>
    ''' Selects rows from the SalesInvoice.
    ''' </summary>
    ''' <param name="strOrderBy">
    ''' field to order by
    ''' </param>
    ''' <returns>
    ''' DataSet of all rows from the SalesInvoice.
    ''' </returns>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsSMSalesInvoice
        ' Returns all rows, ordered by strOrderBy, which is appended as SQL text rather than
        ' passed as a parameter.
        Try
            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice] ORDER BY " & strOrderBy

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSetSort = New clsDsSMSalesInvoice()
                        ' Rows go into the "SalesInvoice" table of the DataSet in the order
                        ' the ORDER BY clause produced.
                        sqlDA.Fill(GetDataSetSort, "SalesInvoice")

                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function


    ''' <summary>
    ''' Selects rows from the SalesInvoice.
    ''' </summary>
    ''' <returns>DataSet of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice
        ' This is the DataSet counterpart of the equality filter. With no parameters it
        ' returns every row, like GetDataSet().
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            For Each spParam In aspParams

                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' "@Name" becomes "[Name] = @Name", so each parameter name after its '@' must
                ' be a SalesInvoice column.
                colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next

            If colParams.Count > 0 Then
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSet = New clsDsSMSalesInvoice()
                        ' Matching rows fill the DataSet's "SalesInvoice" table. When nothing
                        ' matches, that table is returned empty.
                        sqlDA.Fill(GetDataSet, "SalesInvoice")

                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function


    ''' <summary>
    ''' Selects rows from the SalesInvoice.
    ''' </summary>
    ''' <param name="strOrderBy">
    ''' field to order by
    ''' </param>
    ''' <returns>DataSet of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice
        ' Equality filter plus sort, returning a DataSet. The WHERE clause is completed before
        ' ORDER BY is appended.
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            For Each spParam In aspParams

                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next

            If colParams.Count > 0 Then
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            ' An empty strOrderBy leaves a bare "ORDER BY ", which fails at Fill and is
            ' wrapped below.
            strSQL &= " ORDER BY " & strOrderBy

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSetSort = New clsDsSMSalesInvoice()
                        sqlDA.Fill(GetDataSetSort, "SalesInvoice")

                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function


    ''' <summary>
    ''' Selects rows from the SalesInvoice and filters the result using LIKE.
    ''' </summary>
    ''' <returns>DataSet of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataSetLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice
        ' This is the DataSet counterpart of GetDataTableLike: strings use LIKE, everything
        ' else uses =, and there is no sort.
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            For Each spParam In aspParams

                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                ' The operator depends on the runtime type of Value, not on the parameter's
                ' DbType.
                If TypeOf spParam.Value Is String Then
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            If colParams.Count > 0 Then
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSetLike = New clsDsSMSalesInvoice()
                        sqlDA.Fill(GetDataSetLike, "SalesInvoice")

                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function


    ''' <summary>
    ''' Selects rows from the SalesInvoice and filters the result using LIKE.
    ''' </summary>
    ''' <param name="strOrderBy">
    ''' field to order by
    ''' </param>
    ''' <returns>DataSet of rows from the SalesInvoice.</returns>
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice
        ' This is the DataSet counterpart of GetDataTableLikeSort: LIKE for string values, =
        ' otherwise, then ORDER BY.
        Try
            Dim colParams As New List(Of String)()
            Dim strSQL As String
            Dim spParam As SqlParameter

            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice]"

            For Each spParam In aspParams

                If spParam.ParameterName.StartsWith("@") = False Then _
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)

                If TypeOf spParam.Value Is String Then
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    colParams.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            If colParams.Count > 0 Then
                strSQL &= " WHERE " & Strings.Join(colParams.ToArray, " AND ")
            End If

            ' ORDER BY must follow the WHERE clause, and strOrderBy is inserted as SQL text.
            strSQL &= " ORDER BY " & strOrderBy

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    sqlComm.Parameters.AddRange(aspParams)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSetLikeSort = New clsDsSMSalesInvoice()
                        sqlDA.Fill(GetDataSetLikeSort, "SalesInvoice")

                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function


    ''' <summary>
    ''' Selects a single row from the SalesInvoice.
    ''' </summary>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <returns>
    ''' DataSet of the row from the SalesInvoice.
    ''' </returns>
    Friend Shared Function GetDataSet(ByVal intSalesInvoiceID As Integer) As clsDsSMSalesInvoice
        ' Returns the rows for one SalesInvoiceID in the DataSet's "SalesInvoice" table. An
        ' unknown ID leaves that table empty.
        Try
            ' the select statement with the following columns:
            ' [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn]
            Dim strSQL As String = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

            Using sqlConn As New SqlConnection(g_strConnectionStringBrivoRix)

                sqlConn.Open()

                Using sqlComm As New SqlCommand(strSQL, sqlConn)
                    ' The Integer argument makes AddWithValue send an Int parameter.
                    sqlComm.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                    Using sqlDA As New SqlDataAdapter(sqlComm)
                        ' create and fill the DataSet
                        GetDataSet = New clsDsSMSalesInvoice()
                        sqlDA.Fill(GetDataSet, "SalesInvoice")

                    End Using
                End Using

                sqlConn.Close()
            End Using


        Catch excError As System.Threading.ThreadAbortException

            Throw

        Catch excError As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & excError.Message, excError)
        End Try
    End Function

End Class
