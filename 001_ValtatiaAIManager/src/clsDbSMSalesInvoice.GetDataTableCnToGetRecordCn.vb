#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Friend NotInheritable Class clsDbSMSalesInvoice

#Region "Select Methods"

#Region "DataTable"

    ''' <summary>
    ''' Returns the rows that match every parameter, with the conditions joined by AND. String
    ''' values are LIKE patterns and other values use equality. Each parameter name must be "@"
    ''' followed by a column name.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDbSMSalesInvoice.clsDtSMSalesInvoice
        Try
            Dim dtData As clsDbSMSalesInvoice.clsDtSMSalesInvoice
            Dim strQuery As String
            ' Stays empty when no parameters are passed, and the query then returns every row.
            Dim asWheres As New List(Of String)

            'Get the query string to use for the page request
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Check if there are query parameters for the select
            For Each spParam In aspParams
                ' The name check runs before any SQL is built. Its ApplicationException is
                ' caught by the generic handler below and wrapped again, so callers find it as
                ' the InnerException.
                If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' Only String values get LIKE. A Nothing value is not a String, so it takes
                ' the "=" branch, as do numbers and dates. DBNull is matched with IS NULL.
                If TypeOf spParam.Value Is String Then
                    ' The column is the parameter name with '@' trimmed from both ends, so
                    ' "@CustomerReference" becomes "[CustomerReference] LIKE
                    ' @CustomerReference". The name is not checked against asSortColumns, and
                    ' an unknown column fails at the server. The value is the pattern: "INV-%"
                    ' matches every value starting with "INV-". Any "%", "_" or "[" in the
                    ' value acts as a wildcard.
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                ElseIf spParam.Value Is DBNull.Value Then
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] IS NULL")
                Else
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            'Append any where clauses to the query string
            If asWheres.Count > 0 Then strQuery &= " WHERE " & Strings.Join(asWheres.ToArray(), " AND ")

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                ' These are the caller's own SqlParameter objects, and an SqlParameter can sit
                ' in only one command's parameter collection at a time. Each name produces one
                ' condition, so a column can be filtered only once per call, since two
                ' parameters with the same name cannot both be sent.
                scmdRead.Parameters.AddRange(aspParams)

                'Create data access objects to read the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    dtData = New clsDbSMSalesInvoice.clsDtSMSalesInvoice()
                    ' Fill opens a closed connection and closes it again afterwards. It leaves
                    ' an already open connection open, so the caller keeps ownership of it. A
                    ' filter that matches no row gives an empty table, not an error.
                    sdaRead.Fill(dtData)
                End Using
            End Using
            Return dtData
        Catch tae As Threading.ThreadAbortException
            ' Rethrown ahead of the generic handler, so an abort keeps its own type instead of
            ' being wrapped as ApplicationException.
            Throw
        Catch ex As Exception
            ' Every other failure leaves as an ApplicationException with the original
            ' exception as InnerException. This includes the parameter name check and server
            ' errors.
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Filters as GetDataTableLike does, then sorts by strOrderBy. That clause must pass
    ''' CheckOrderBy.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDbSMSalesInvoice.clsDtSMSalesInvoice
        Try
            Dim dtData As clsDbSMSalesInvoice.clsDtSMSalesInvoice
            Dim strQuery As String
            Dim asWheres As New List(Of String)

            'Get the query string to use for the page request
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Check if there are query parameters for the select
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                If TypeOf spParam.Value Is String Then
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            'Append any where clauses to the query string
            If asWheres.Count > 0 Then strQuery &= " WHERE " & Strings.Join(asWheres.ToArray(), " AND ")

            'Append the Order By clause
            CheckOrderBy(strOrderBy)
            ' CheckOrderBy runs just above this line, so only a checked clause is appended,
            ' and it must stay ahead of this concatenation. ORDER BY comes after WHERE, as SQL
            ' requires.
            strQuery &= " ORDER BY " & strOrderBy

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                scmdRead.Parameters.AddRange(aspParams)

                'Create data access objects to read the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    dtData = New clsDbSMSalesInvoice.clsDtSMSalesInvoice()
                    sdaRead.Fill(dtData)
                End Using
            End Using
            Return dtData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns a data table for the specified record in the table
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceID As Int32) As clsDbSMSalesInvoice.clsDtSMSalesInvoice

        'Open the database connection in a "try" block
        Try
            'Lets get the data from the database into a new datatable object
            Dim dtData As clsDbSMSalesInvoice.clsDtSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            'There is only one parameter in the Where clause, so we will add that here as it is known.
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                'The SqlCommand objects "Add" method is the preferred way to apply parameters
                'for a query. This ensures type safety.
                scmdRead.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dtData = New clsDbSMSalesInvoice.clsDtSMSalesInvoice()
                    ' Yields an empty table when no invoice has this ID.
                    sdaRead.Fill(dtData)
                End Using
            End Using

            'Return the data table as the result of this function
            Return dtData
        Catch tae As Threading.ThreadAbortException
            ' Rethrown ahead of the generic handler, so an abort is not wrapped as
            ' ApplicationException.
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns a data table for the specified record in the table
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
        ByVal scConnection As SqlConnection, _
        ByVal intSalesInvoiceID As Int32) As clsDbSMSalesInvoice.clsDtSMSalesInvoice

        Try
            'Lets get the data from the database into a new datatable object
            Dim dtData As clsDbSMSalesInvoice.clsDtSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            'There is only one parameter in the Where clause, so we will add that here as it is known.
            CheckOrderBy(strOrderBy)
            ' strOrderBy has already passed CheckOrderBy when it is appended after the WHERE
            ' clause.
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID" & _
                " ORDER BY " & strOrderBy

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                'The SqlCommand objects "Add" method is the preferred way to apply parameters
                'for a query. This ensures type safety.
                scmdRead.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dtData = New clsDbSMSalesInvoice.clsDtSMSalesInvoice()
                    sdaRead.Fill(dtData)
                End Using
            End Using

            'Return the data table as the result of this function
            Return dtData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

#End Region

#Region "DataSet"

    'Returns all records from the table as a data set. The records are put into a table 
    'with the name "SalesInvoice".
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection) As clsDsSMSalesInvoice
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice()
                    ' The name selects the data set table that the rows go into. Fill adds a
                    ' table of that name if the data set has none.
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns all records from the table as a data set. The records are put into a table 
    'with the name "SalesInvoice". Ordered by parameter
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
        ByVal scConnection As SqlConnection) As clsDsSMSalesInvoice

        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            CheckOrderBy(strOrderBy)
            ' CheckOrderBy runs first, so the clause is checked before it is concatenated.
            ' With no WHERE clause, every row comes back in that order.
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice] ORDER BY " & strOrderBy

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice()
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function


    'Returns all records from the table as a data set. The records are put into a table 
    'with the name "SalesInvoice" using the given parameters as a where clause. The parameters  
    'must be of the form "@FieldName"
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
        ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice

        ' Returns the rows that equal every parameter value, with the conditions joined by
        ' AND. Each parameter name must be "@" followed by a column name, and passing no
        ' parameters returns all rows.
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String
            Dim asWheres As New List(Of String)

            'Create the command string for populating the data table
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Check if there are query parameters for the select
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' Unlike the Like methods, every value here uses "=", strings included. A "%"
                ' in a value is therefore matched literally, not as a wildcard.
                asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next

            'Append any where clauses to the query string
            If asWheres.Count > 0 Then strQuery &= " WHERE " & Strings.Join(asWheres.ToArray(), " AND ")

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                ' Same rule as the other filters: the caller's SqlParameter objects are
                ' attached to this command as they are.
                scmdRead.Parameters.AddRange(aspParams)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice()
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns all records from the table as a data set. The records are put into a table 
    'with the name "SalesInvoice". Ordered by parameter
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
        ByVal scConnection As SqlConnection, _
        ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice

        ' Filters as the exact-match GetDataSet does, then sorts by the checked strOrderBy.
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String
            Dim asWheres As New List(Of String)

            'Create the command string for populating the data table
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Check if there are query parameters for the select
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next

            'Append any where clauses to the query string
            If asWheres.Count > 0 Then strQuery &= " WHERE " & Strings.Join(asWheres.ToArray(), " AND ")

            'Append the Order By clause
            CheckOrderBy(strOrderBy)
            ' Appended after the WHERE clause and only after CheckOrderBy has accepted it.
            strQuery &= " ORDER BY " & strOrderBy

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                scmdRead.Parameters.AddRange(aspParams)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice()
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function


    'Returns all records from the table as a data set. The records are put into a table 
    'with the name "SalesInvoice" using the given parameters as a where clause. The parameters  
    'must be of the form "@FieldName"
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, _
        ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice

        ' Returns the rows that match every parameter, with String values used as LIKE
        ' patterns and other values by equality. Passing no parameters returns all rows.
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String
            Dim asWheres As New List(Of String)

            'Create the command string for populating the data table
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Check if there are query parameters for the select
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' Same split as GetDataTableLike: only String values get LIKE, and Nothing,
                ' DBNull and non-string values use "=".
                If TypeOf spParam.Value Is String Then
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            'Append any where clauses to the query string
            If asWheres.Count > 0 Then strQuery &= " WHERE " & Strings.Join(asWheres.ToArray(), " AND ")

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                scmdRead.Parameters.AddRange(aspParams)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice()
                    ' Rows go into the data set table named "SalesInvoice", and Fill creates
                    ' that table if it is missing.
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns all records from the table as a data set. The records are put into a table 
    'with the name "SalesInvoice" using the given parameters as a where clause. The parameters  
    'must be of the form "@FieldName"
    Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
        ByVal scConnection As SqlConnection, _
        ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoice

        ' Filters as GetDataSetLike does, then sorts by strOrderBy, which must pass
        ' CheckOrderBy.
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String
            Dim asWheres As New List(Of String)

            'Create the command string for populating the data table
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice]"

            'Check if there are query parameters for the select
            For Each spParam In aspParams
                If Not spParam.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                ' Same split as GetDataSetLike: only String values are matched with LIKE.
                If TypeOf spParam.Value Is String Then
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    asWheres.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next

            'Append any where clauses to the query string
            If asWheres.Count > 0 Then strQuery &= " WHERE " & Strings.Join(asWheres.ToArray(), " AND ")

            'Append the Order By clause
            CheckOrderBy(strOrderBy)
            ' Appended after the WHERE clause and only after CheckOrderBy has accepted it.
            strQuery &= " ORDER BY " & strOrderBy

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                scmdRead.Parameters.AddRange(aspParams)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice()
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns a record for a given key.
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
        ByVal intSalesInvoiceID As Int32) As clsDsSMSalesInvoice

        ' Loads the invoice with this ID into the "SalesInvoice" table of a new data set. The
        ' table is left empty when no invoice has the ID.
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            'There is only one parameter in the Where clause, so we will add that here as it is known.
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                'The SqlCommand objects "Add" method is the preferred way to apply parameters
                'for a query. This ensures type safety.
                scmdRead.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

    'Returns a record for a given key.
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, _
        ByVal scConnection As SqlConnection, _
        ByVal intSalesInvoiceID As Int32) As clsDsSMSalesInvoice

        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            'There is only one parameter in the Where clause, so we will add that here as it is known.
            CheckOrderBy(strOrderBy)
            ' The clause is checked just above, then appended after the WHERE clause on
            ' SalesInvoiceID.
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID" & _
                " ORDER BY " & strOrderBy

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                'The SqlCommand objects "Add" method is the preferred way to apply parameters
                'for a query. This ensures type safety.
                scmdRead.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function


    'Returns a record for a given key.
    Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
        ByVal intSalesInvoiceID As Int32) As clsDsSMSalesInvoice

        ' Runs the same query as GetDataSet for a single ID; only the method named in the
        ' error message differs.
        Try
            Dim dsData As clsDsSMSalesInvoice
            Dim strQuery As String

            'Create the command string for populating the data table
            'There is only one parameter in the Where clause, so we will add that here as it is known.
            strQuery = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], " & _
                "[StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], " & _
                "[CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], " & _
                "[TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], " & _
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], " & _
                "[PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
                "FROM [SalesInvoice] WHERE [SalesInvoiceID] = @SalesInvoiceID"

            'Lets do the reading within a "using" block
            Using scmdRead As New SqlCommand(strQuery, scConnection)
                'The SqlCommand objects "Add" method is the preferred way to apply parameters
                'for a query. This ensures type safety.
                scmdRead.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

                'Create a data access object to fill the data
                Using sdaRead As New SqlDataAdapter(scmdRead)
                    'Lets fill the data table in this section
                    dsData = New clsDsSMSalesInvoice
                    sdaRead.Fill(dsData, "SalesInvoice")
                End Using
            End Using

            'Return the data table as the result of this function
            Return dsData
        Catch tae As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetRecord, which tells its failures apart from those of the
            ' matching GetDataSet overload.
            Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table ""SalesInvoice"": " & ex.Message, ex)
        End Try
    End Function

#End Region

#End Region

    'Columns of the table that may be used in a sort clause
    Private Shared ReadOnly asSortColumns() As String = {"SalesInvoiceID", "Name", "Description", "SalesInvoiceTypeID", "InvoiceDate", _
        "StatusID", "CustomerID", "CustomerBillingAddressID", "CustomerReference", "OrderCategory", _
        "CurrencyID", "ExchangeRateDate", "ExchangeRate", "PaymentTermsID", "PaymentDueBy", _
        "TaxCodeID", "ContractID", "Notes", "Exported", "ExportedBy", "ExportedOn", _
        "CreatedBy", "CreatedOn", "UpdatedBy", "UpdatedOn", "Version", _
        "PaymentReceived", "PaymentReceivedBy", "PaymentReceivedOn"}

    'Accepts only sort clauses made of the table's columns, each optionally followed by ASC or DESC
    Private Shared Sub CheckOrderBy(ByVal strOrderBy As String)
        ' A null clause returns here without any check. Every other value must be made up
        ' entirely of listed columns, or this method throws.
        If strOrderBy Is Nothing Then Return
        For Each strItem As String In strOrderBy.Split(","c)
            ' Items are split on space, tab, CR and LF, and empty entries are dropped, so
            ' "InvoiceDate   DESC" or a clause spread over several lines still passes. An item
            ' with no tokens has zero parts and is rejected. That covers the empty string and
            ' the trailing item of "Name,".
            Dim asParts() As String = strItem.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            ' An item may hold only a column and an optional direction. Anything with a third
            ' token, such as a COLLATE phrase, fails.
            Dim blnValid As Boolean = asParts.Length >= 1 AndAlso asParts.Length <= 2
            If blnValid Then
                Dim strColumn As String = asParts(0)
                ' The table prefix is stripped case-insensitively, with or without brackets.
                ' So "[SalesInvoice].[InvoiceDate]" and "salesinvoice.Name" both reduce to a
                ' bare column name. Any other qualifier, such as a schema name, stays on and
                ' fails the lookup.
                If strColumn.StartsWith("[SalesInvoice].", StringComparison.OrdinalIgnoreCase) Then
                    strColumn = strColumn.Substring("[SalesInvoice].".Length)
                ElseIf strColumn.StartsWith("SalesInvoice.", StringComparison.OrdinalIgnoreCase) Then
                    strColumn = strColumn.Substring("SalesInvoice.".Length)
                End If
                ' Brackets are removed only when they enclose the whole name. "[Name" or
                ' "Name]" keeps its bracket and fails the lookup.
                If strColumn.Length >= 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
                    strColumn = strColumn.Substring(1, strColumn.Length - 2)
                End If
                Dim strName As String = strColumn
                ' Only the stripped name is compared, and case is ignored, so "invoicedate"
                ' passes. The query still receives the caller's text as given, prefix and
                ' brackets included. asSortColumns mirrors the SELECT list, so a column added
                ' to the queries can only be sorted on once it is added there too.
                blnValid = Array.Exists(asSortColumns, Function(s) String.Equals(s, strName, StringComparison.OrdinalIgnoreCase))
            End If
            ' The direction is compared case-insensitively, so "desc" passes and "DESCENDING"
            ' fails.
            If blnValid AndAlso asParts.Length = 2 Then
                blnValid = String.Equals(asParts(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse _
                    String.Equals(asParts(1), "DESC", StringComparison.OrdinalIgnoreCase)
            End If
            ' One bad item rejects the whole clause, and the message carries the full clause
            ' as passed. Callers run this inside their Try blocks, so it reaches their callers
            ' wrapped again with the method's error prefix.
            If Not blnValid Then
                Throw New ApplicationException("Invalid order by clause: " & strOrderBy)
            End If
        Next
    End Sub

End Class
