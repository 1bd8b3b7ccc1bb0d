' Reads rows of the SalesInvoice table into the typed classes clsDsSMSalesInvoice,
' clsDtSMSalesInvoice and clsDrSMSalesInvoice. Every query selects the same fixed column list. The
' methods differ in how they filter: by SalesInvoiceID, by equality or LIKE on caller-supplied
' SqlParameter objects whose names double as column names, or not at all. Some also sort through
' BuildOrderBy, which checks each sort term against s_astrSortColumns before it is pasted into the
' SQL. Methods without a connection argument open their own connection from
' g_strConnectionStringBrivoRix, while the others run on the caller's SqlConnection. Any failure
' other than a thread abort is rethrown as an ApplicationException that carries the original as
' its inner exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoice
#Region "Members"
#Region "SELECT"
    ''' <summary>
    ''' Whitelist of sortable columns, holding the same names the SELECT statements list.
    ''' BuildOrderBy emits the entry from this array rather than the caller's text, so every column
    ''' name in an ORDER BY comes from here with this exact casing. A column added to the queries
    ''' but not to this array cannot be sorted on.
    ''' </summary>
    Private Shared ReadOnly s_astrSortColumns As String() = {
        "SalesInvoiceID", "Name", "Description", "SalesInvoiceTypeID", "InvoiceDate", "StatusID", "CustomerID", "CustomerBillingAddressID", "CustomerReference",
        "OrderCategory", "CurrencyID", "ExchangeRateDate", "ExchangeRate", "PaymentTermsID", "PaymentDueBy", "TaxCodeID", "ContractID", "Notes", "Exported", "ExportedBy",
        "ExportedOn", "CreatedBy", "CreatedOn", "UpdatedBy", "UpdatedOn", "Version", "PaymentReceived", "PaymentReceivedBy", "PaymentReceivedOn"}

    ''' <summary>
    ''' Turns a comma-separated sort expression into an ORDER BY list whose column names come only
    ''' from s_astrSortColumns and whose directions are only ASC or DESC. For example, "name desc,
    ''' [CreatedOn]" becomes "[Name] DESC, [CreatedOn]". It throws ApplicationException for an
    ''' unknown column, for any direction other than ASC or DESC, and for a term with zero words or
    ''' more than two. So an empty string, a doubled or trailing comma, or "Name ASC X" are all
    ''' rejected. A Nothing argument fails at Split.
    ''' </summary>
    Private Shared Function BuildOrderBy(ByVal strOrderBy As String) As String
        Dim lstrTerms As New List(Of String)
        For Each strItem As String In strOrderBy.Split(","c)
            ' Splitting on space, tab, CR and LF with empty entries removed lets a term carry any
            ' amount of surrounding or inner whitespace. For example, "  Name" & vbTab & "DESC "
            ' yields exactly two parts.
            Dim astrParts As String() = strItem.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If astrParts.Length < 1 OrElse astrParts.Length > 2 Then Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            Dim strColumn As String = astrParts(0)
            ' Brackets are stripped only when both are present, so "[Name]" matches "Name". A lone
            ' "[Name" is looked up unchanged and fails the whitelist check.
            If strColumn.Length >= 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then strColumn = strColumn.Substring(1, strColumn.Length - 2)
            ' Ordinal, case-insensitive lookup, so "CUSTOMERID" finds "CustomerID". FindIndex
            ' returns -1 when no entry matches.
            Dim intIndex As Integer = Array.FindIndex(s_astrSortColumns, Function(c) String.Equals(c, strColumn, StringComparison.OrdinalIgnoreCase))
            If intIndex < 0 Then Throw New ApplicationException("Invalid sort column: " & astrParts(0))
            ' Brackets are re-added around the canonical spelling from the whitelist, not around
            ' the caller's text.
            Dim strOrderTerm As String = "[" & s_astrSortColumns(intIndex) & "]"
            If astrParts.Length = 2 Then
                If String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase) Then
                    ' The direction is normalised to upper case, so "desc" becomes "DESC". A term
                    ' with no direction keeps SQL Server's default ascending order.
                    strOrderTerm &= " " & astrParts(1).ToUpperInvariant()
                Else
                    Throw New ApplicationException("Invalid sort direction: " & astrParts(1))
                End If
            End If
            lstrTerms.Add(strOrderTerm)
        Next
        ' The terms are joined with ", " in the caller's order, which keeps the sort priority left
        ' to right. A single term gets no separator.
        Return String.Join(", ", lstrTerms)
    End Function

    ''' <summary>
    ''' Loads rows whose SalesInvoiceID equals intSalesInvoiceID into a new dataset, sorted by
    ''' strOrderBy, over a connection this method opens itself. BuildOrderBy runs while the command
    ''' text is built inside the Try. An invalid sort expression therefore surfaces as the wrapped
    ''' ApplicationException before any connection is opened.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal intSalesInvoiceID As Integer) As clsDsSMSalesInvoice
        Dim sCmd As String
        Try
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice] " + _
                "WHERE [SalesInvoiceID] = @SalesInvoiceID " + _
                "ORDER BY " & BuildOrderBy(strOrderBy)

            ' A new connection is made per call from the global connection string. The Using block
            ' releases it even when Fill throws.
            Using scConn As New SqlConnection(g_strConnectionStringBrivoRix)
                scConn.Open()
                Using scCmd As New SqlCommand(sCmd, scConn)
                    ' The ID travels as an int parameter inferred by AddWithValue, so its value
                    ' never becomes part of the SQL text.
                    scCmd.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
                    Using scDa As New SqlDataAdapter(scCmd)
                        ' The function-name variable is the return value. It is assigned only
                        ' inside the Using blocks, just before Fill, so it is returned only when
                        ' the whole sequence completes.
                        GetDataSetSort = New clsDsSMSalesInvoice()
                        ' Passing "SalesInvoice" as the table name maps the result set onto that
                        ' table of the dataset. When no row matches, the dataset comes back with
                        ' an empty table rather than Nothing.
                        scDa.Fill(GetDataSetSort, "SalesInvoice")
                    End Using
                End Using
                scConn.Close()
            End Using

        Catch e As System.Threading.ThreadAbortException
            ' A thread abort is rethrown as-is, so it is not disguised as a data-access error.
            Throw
        Catch e As Exception
            ' Every other error, including one from BuildOrderBy, becomes an ApplicationException
            ' with the table name in the message and the original exception kept as
            ' InnerException.
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataSet: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup by ID as GetDataSetSort but without ordering. The dataset holds zero or more
    ''' matching rows and is never Nothing on success.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal intSalesInvoiceID As Integer) As clsDsSMSalesInvoice
        Dim sCmd As String
        Try
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice] " + _
                "WHERE [SalesInvoiceID] = @SalesInvoiceID"

            Using scConn As New SqlConnection(g_strConnectionStringBrivoRix)
                scConn.Open()
                Using scCmd As New SqlCommand(sCmd, scConn)
                    scCmd.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
                    Using scDa As New SqlDataAdapter(scCmd)
                        GetRecord = New clsDsSMSalesInvoice()
                        scDa.Fill(GetRecord, "SalesInvoice")
                    End Using
                End Using
                scConn.Close()
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    Friend Shared Function GetRecord(ByVal ParamArray aspParams As SqlParameter()) As clsDsSMSalesInvoice
        Dim sCmd As String
        Try
            Dim lstrWhere As New List(Of String)

            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " +
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " +
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " +
                "FROM [SalesInvoice]"

            ' A name without a leading '@' is rejected before anything runs. Trim("@"c) strips '@'
            ' from both ends, so "@CustomerID" maps to [CustomerID].
            For Each p In aspParams
                If Not p.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " + p.ParameterName)
                lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            ' Join here is the VB Strings.Join. The WHERE clause is omitted entirely when no
            ' parameters were passed.
            If lstrWhere.Count > 0 Then sCmd &= " WHERE " + Join(lstrWhere.ToArray(), " AND ")

            Using scConn As New SqlConnection(g_strConnectionStringBrivoRix)
                scConn.Open()
                Using scCmd As New SqlCommand(sCmd, scConn)
                    ' The caller's own parameter objects are attached to the command. A
                    ' SqlParameter can belong to only one parameter collection at a time, so
                    ' callers should pass fresh instances on each call.
                    scCmd.Parameters.AddRange(aspParams)
                    Using scDa As New SqlDataAdapter(scCmd)
                        GetRecord = New clsDsSMSalesInvoice()
                        scDa.Fill(GetRecord, "SalesInvoice")
                    End Using
                End Using
                scConn.Close()
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams As SqlParameter()) As clsDsSMSalesInvoice
        Dim sCmd As String
        Try
            Dim lstrWhere As New List(Of String)

            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " +
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " +
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " +
                "FROM [SalesInvoice]"

            For Each p In aspParams
                If Not p.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " + p.ParameterName)
                ' The choice depends on the runtime type of Value, not on the column. Nothing and
                ' DBNull are not String, so they take the "=" branch.
                If TypeOf p.Value Is String Then
                    lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] LIKE " & p.ParameterName)
                Else
                    lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
                End If
            Next

            If lstrWhere.Count > 0 Then sCmd &= " WHERE " + Join(lstrWhere.ToArray(), " AND ")

            Using scConn As New SqlConnection(g_strConnectionStringBrivoRix)
                scConn.Open()
                Using scCmd As New SqlCommand(sCmd, scConn)
                    scCmd.Parameters.AddRange(aspParams)
                    Using scDa As New SqlDataAdapter(scCmd)
                        GetRecordLike = New clsDsSMSalesInvoice()
                        scDa.Fill(GetRecordLike, "SalesInvoice")
                    End Using
                End Using
                scConn.Close()
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetRecord: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Reads the whole table over the caller's connection and returns only its first row, or
    ''' Nothing when the table is empty. There is no WHERE and no ORDER BY, so which row comes first
    ''' is decided by the server.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrSMSalesInvoice
        Dim sCmd As String

        ' Preset to Nothing so that an empty result falls through and returns Nothing.
        GetDataRow = Nothing
        Try
            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice]"

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                ' SqlDataAdapter.Fill opens a closed connection and closes it again afterwards,
                ' but leaves an already open one open. The caller's connection state is therefore
                ' the same after the call.
                Using clsDa As New SqlDataAdapter(clsComm)
                    ' Filling the typed table makes its rows clsDrSMSalesInvoice instances, which
                    ' the DirectCast below relies on.
                    Using clsDt As New clsDtSMSalesInvoice
                        ' fill data set
                        clsDa.Fill(clsDt)
                        ' return the DataRow
                        If clsDt.Rows.Count > 0 Then
                            ' Only row 0 is returned; any further rows are discarded.
                            GetDataRow = DirectCast(clsDt.Rows.Item(0), clsDrSMSalesInvoice)
                        End If
                    End Using
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Applies the same equality filter as the parameter form of GetRecord, but on the caller's
    ''' connection, and returns only the first matching row or Nothing. With no parameters, it
    ''' returns the first row of the whole table.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDrSMSalesInvoice
        Dim sCmd As String

        GetDataRow = Nothing
        Try
            Dim lstrWhere As New List(Of String)

            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice]"

            ' Same name check and '@'-to-column mapping as in GetRecord, so both methods accept
            ' identical parameter sets.
            For Each p In aspParams
                If Not p.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " + p.ParameterName)
                lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If lstrWhere.Count > 0 Then sCmd &= " WHERE " + Join(lstrWhere.ToArray(), " AND ")

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                ' The parameters are attached to a command bound to the caller's connection. As
                ' elsewhere, each SqlParameter instance can sit in only one collection at a time.
                clsComm.Parameters.AddRange(aspParams)
                Using clsDa As New SqlDataAdapter(clsComm)
                    Using clsDt As New clsDtSMSalesInvoice
                        ' fill data set
                        clsDa.Fill(clsDt)
                        ' return the DataRow
                        If clsDt.Rows.Count > 0 Then
                            GetDataRow = DirectCast(clsDt.Rows.Item(0), clsDrSMSalesInvoice)
                        End If
                    End Using
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' The LIKE variant of the row lookup: string values are matched as patterns, and other values
    ''' by equality. When a pattern matches several rows, only the first one returned by the server
    ''' is kept.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDrSMSalesInvoice
        Dim sCmd As String

        GetDataRowLike = Nothing
        Try
            Dim lstrWhere As New List(Of String)

            ' build command string
            sCmd = _
               "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice]"

            For Each p In aspParams
                If Not p.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " + p.ParameterName)
                ' As in GetRecordLike, the runtime type of each value decides whether LIKE or "="
                ' is used. For example, @CustomerReference = "PO%" gives "[CustomerReference] LIKE
                ' @CustomerReference".
                If TypeOf p.Value Is String Then
                    lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] LIKE " & p.ParameterName)
                Else
                    lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
                End If
            Next

            If lstrWhere.Count > 0 Then sCmd &= " WHERE " + Join(lstrWhere.ToArray(), " AND ")

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                clsComm.Parameters.AddRange(aspParams)
                Using clsDa As New SqlDataAdapter(clsComm)
                    Using clsDt As New clsDtSMSalesInvoice
                        ' fill data set
                        clsDa.Fill(clsDt)
                        ' return the DataRow
                        If clsDt.Rows.Count > 0 Then
                            GetDataRowLike = DirectCast(clsDt.Rows.Item(0), clsDrSMSalesInvoice)
                        End If
                    End Using
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Looks up a single invoice by ID on the caller's connection. It returns that row, or Nothing
    ''' when no row has this SalesInvoiceID.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceID As Integer) As clsDrSMSalesInvoice
        Dim sCmd As String

        GetDataRow = Nothing
        Try
            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice] " + _
                "WHERE [SalesInvoiceID] = @SalesInvoiceID"

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                ' The ID is bound as an int parameter, as in GetRecord, rather than concatenated
                ' into the SQL.
                clsComm.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)
                Using clsDa As New SqlDataAdapter(clsComm)
                    Using clsDt As New clsDtSMSalesInvoice
                        ' fill data set
                        clsDa.Fill(clsDt)
                        ' return the DataRow
                        If clsDt.Rows.Count > 0 Then
                            ' Row 0 is the match; any further rows sharing the ID are dropped.
                            GetDataRow = DirectCast(clsDt.Rows.Item(0), clsDrSMSalesInvoice)
                        End If
                    End Using
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Loads the entire table into a new typed table over the caller's connection. An empty table,
    ''' not Nothing, comes back when there are no rows.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDtSMSalesInvoice
        Dim sCmd As String
        Try
            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice]"

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                Using clsDa As New SqlDataAdapter(clsComm)
                    ' fill data set
                    GetDataTable = New clsDtSMSalesInvoice()
                    ' Fill adds rows to the freshly created table, so each call starts from an
                    ' empty table.
                    clsDa.Fill(GetDataTable)
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Loads the whole table sorted by strOrderBy. Here the sort expression comes before the
    ''' connection argument. BuildOrderBy is evaluated inside the Try, so an invalid sort is
    ''' reported as the wrapped ApplicationException before the query runs.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDtSMSalesInvoice
        Dim sCmd As String
        Try
            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice] " + _
                "ORDER BY " & BuildOrderBy(strOrderBy)

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                Using clsDa As New SqlDataAdapter(clsComm)
                    ' fill data set
                    GetDataTableSort = New clsDtSMSalesInvoice()
                    clsDa.Fill(GetDataTableSort)
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Returns every row that matches all the parameters by equality, combined with AND. With no
    ''' parameters, it returns the whole table, the same as the single-argument overload.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDtSMSalesInvoice
        Dim sCmd As String
        Try
            Dim lstrWhere As New List(Of String)

            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice]"

            For Each p In aspParams
                If Not p.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " + p.ParameterName)
                lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If lstrWhere.Count > 0 Then sCmd &= " WHERE " + Join(lstrWhere.ToArray(), " AND ")

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                ' The caller's parameters are bound to this command; reusing the same instances in
                ' a second call needs fresh objects.
                clsComm.Parameters.AddRange(aspParams)
                Using clsDa As New SqlDataAdapter(clsComm)
                    ' fill data set
                    GetDataTable = New clsDtSMSalesInvoice()
                    clsDa.Fill(GetDataTable)
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
    ''' <summary>
    ''' Combines the equality filter of GetDataTable with the sorting of GetDataTableSort. With no
    ''' parameters, it returns the whole table sorted.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams As SqlParameter()) As clsDtSMSalesInvoice
        Dim sCmd As String
        Try
            Dim lstrWhere As New List(Of String)

            ' build command string
            sCmd = _
                "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], " + _
                    "[OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], " + _
                    "[ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " + _
                "FROM [SalesInvoice]"

            For Each p In aspParams
                If Not p.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " + p.ParameterName)
                lstrWhere.Add("[" & p.ParameterName.Trim("@"c) & "] = " & p.ParameterName)
            Next

            If lstrWhere.Count > 0 Then sCmd &= " WHERE " + Join(lstrWhere.ToArray(), " AND ")
            ' ORDER BY is appended after any WHERE clause, as SQL requires. BuildOrderBy runs only
            ' after every parameter name has passed the '@' check, so a bad parameter name is
            ' reported before a bad sort expression.
            sCmd &= " ORDER BY " & BuildOrderBy(strOrderBy)

            ' execute command
            Using clsComm As New SqlCommand(sCmd, scConnection)
                clsComm.Parameters.AddRange(aspParams)
                Using clsDa As New SqlDataAdapter(clsComm)
                    ' fill data set
                    GetDataTableSort = New clsDtSMSalesInvoice()
                    ' The result is a new typed table holding only the filtered rows, in the
                    ' requested order.
                    clsDa.Fill(GetDataTableSort)
                End Using
            End Using

        Catch e As System.Threading.ThreadAbortException
            Throw
        Catch e As Exception
            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table " & _
                """SalesInvoice"": " & e.Message, e)
        End Try
    End Function
#End Region
#End Region
End Class
