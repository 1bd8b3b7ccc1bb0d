' Reads rows of the Supplier table through a family of shared overloads that differ in whether
' they filter, compare strings with LIKE, sort, bind a transaction, and return a whole data set, a
' table or just one row. Each method starts from the same 31-column SELECT. Filtered overloads
' turn each SqlParameter into a condition on the column of the same name, join the conditions with
' AND, and attach those same parameter objects to the command. Sorting overloads append the
' caller's ORDER BY text after any WHERE clause. A SqlDataAdapter then fills the result, and any
' failure other than a thread abort is rethrown as an ApplicationException with a clsDbSMSupplier
' method label and the original error as inner exception.
Imports System.Data.SqlClient
Imports System.Threading


Partial Friend NotInheritable Class clsDbSMSupplier
#Region " Methods "

#Region " Get "

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDsSMSupplier containing one Table: "Supplier".</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    ''' </remarks>
    Friend Shared Function GetRecord(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsSMSupplier
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            ' Collects one condition per parameter; it stays empty when no parameters are passed,
            ' and then the query returns every row of the table.
            Dim slWhere As New List(Of String)
            ' The column list here fixes which columns the adapter maps into the result; a column
            ' added to the data set type but not listed here stays unfilled.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                ' The '@' prefix is required because the same name serves as both the SQL
                ' placeholder and, once stripped, the column name. This exception is raised inside
                ' the Try, so the generic Catch below wraps it again, and callers see it with the
                ' GetRecord label in front.
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                ' Trim strips '@' from both ends of the name, so "@Name" becomes the condition
                ' "[Name] = @Name". The stripped name must match a Supplier column exactly, or the
                ' server rejects the statement when Fill runs.
                slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
            Next
            ' With parameters @Name and @IsMill the text ends in " WHERE [Name] = @Name AND
            ' [IsMill] = @IsMill", so a row must satisfy every condition. With no parameters the
            ' WHERE keyword is left out entirely, since an empty clause would not parse.
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            ' No transaction is set on this command, so this overload suits a connection that has
            ' no pending local transaction; SqlCommand refuses to run on a connection whose local
            ' transaction is not assigned to the command.
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection)
                ' The placeholders in the WHERE text are bound by these same parameter objects, so
                ' each name used above has a value supplied here.
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Dim ds As New clsDsSMSupplier
                    ' Fill opens the connection when it is closed and closes it again afterwards,
                    ' leaving an already open connection open. The rows go into the table named
                    ' "Supplier" in the data set, which Fill creates if the data set has no table
                    ' of that name.
                    Adp.Fill(ds, "Supplier")
                    Return ds
                End Using
            End Using
        Catch ex As ThreadAbortException
            ' A thread abort is rethrown as it is, so it is not turned into an
            ' ApplicationException by the general handler below.
            Throw
        Catch ex As Exception
            ' The original exception is kept as InnerException, and its message is copied into the
            ' new message so the cause shows even when only the outer message is logged.
            Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    '''   SQL LIKE comparison.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDsSMSupplier containing one Table: "Supplier".</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    ''' </remarks>
    Friend Shared Function GetRecordLike(ByVal scConnection As SqlClient.SqlConnection, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDsSMSupplier
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                ' The choice rests on the runtime type of Value: a String value gets LIKE, while
                ' numbers, dates, Booleans and values that are not set get "=".
                If TypeOf sqlParam.Value Is String Then
                    ' LIKE takes its pattern from the parameter value, so wildcards such as % must
                    ' be in the value itself; "Acme%" matches every name starting with Acme, and a
                    ' value without wildcards matches only that text.
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sqlParam.ParameterName)
                Else
                    ' For example, @Name = "Mill%" and @IsMill = True give " WHERE [Name] LIKE
                    ' @Name AND [IsMill] = @IsMill".
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
                End If
            Next
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection)
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Dim ds As New clsDsSMSupplier
                    Adp.Fill(ds, "Supplier")
                    Return ds
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped in the same way as in GetRecord, with the inner exception kept.
            Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <returns>clsDBSMSupplier.clsDrSMSupplier</returns>
    ''' <remarks>
    '''   Will only return the first record of the table.
    ''' </remarks>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDrSMSupplier
        ' Stays Nothing when the query returns no rows, so callers must test the result for
        ' Nothing before using it.
        Dim dr As clsDrSMSupplier = Nothing
        Try
            Dim strSQL As String
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            ' The transaction is passed to the command because SqlCommand must carry the
            ' connection's pending local transaction to run on that connection; it may be Nothing
            ' when no transaction is open.
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Using dt As New clsDtSMSupplier
                        ' Fills the whole table even though only its first row is returned.
                        Adp.Fill(dt)
                        ' This query has no ORDER BY, so which row comes first is not fixed by the
                        ' SQL; with an empty table dr keeps its Nothing value.
                        If dt.Rows.Count > 0 Then dr = dt.Rows(0)
                    End Using
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
        ' Returned after the Try so that both the empty and the found case share one exit.
        Return dr
    End Function

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDBSMSupplier.clsDrSMSupplier</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    ''' </remarks>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrSMSupplier
        Dim dr As clsDrSMSupplier = Nothing
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            ' Builds the same AND-joined equality conditions as GetRecord, here within the
            ' caller's transaction.
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
            Next
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Using dt As New clsDtSMSupplier
                        Adp.Fill(dt)
                        ' When several rows match the conditions, only the first one returned is
                        ' kept and the rest are dropped.
                        If dt.Rows.Count > 0 Then dr = dt.Rows(0)
                    End Using
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
        Return dr
    End Function

    ''' <summary>
    '''   Table SELECT function.
    '''   SQL LIKE comparison.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDBSMSupplier.clsDrSMSupplier</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    '''   Only works for intrinsic datatypes - IE - all params but the String value params will use =.
    ''' </remarks>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrSMSupplier
        Dim dr As clsDrSMSupplier = Nothing
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                ' Same LIKE-or-equals choice as in GetRecordLike, with the result cut down to the
                ' first matching row.
                If TypeOf sqlParam.Value Is String Then
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sqlParam.ParameterName)
                Else
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
                End If
            Next
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Using dt As New clsDtSMSupplier
                        Adp.Fill(dt)
                        ' Nothing when no row matches; otherwise the first of the matching rows.
                        If dt.Rows.Count > 0 Then dr = dt.Rows(0)
                    End Using
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
        Return dr
    End Function

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="intSupplierID">Primary key of the supplier.</param>
    ''' <returns>clsDBSMSupplier.clsDrSMSupplier</returns>
    ''' <remarks>
    '''   Will only return one record, based on PK(s).
    ''' </remarks>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal intSupplierID As Int32) As clsDrSMSupplier
        Dim dr As clsDrSMSupplier = Nothing
        Try
            Dim strSQL As String
            ' The key is fixed in the SQL text, so this overload filters on SupplierID alone and
            ' needs no parameter array. An Int32 argument binds to this overload, while
            ' SqlParameter arguments bind to the ParamArray overload.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID"
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                ' AddWithValue infers the SQL int type from the Int32 argument, which matches the
                ' placeholder in the WHERE clause.
                Cmd.Parameters.AddWithValue("@SupplierID", intSupplierID)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Using dt As New clsDtSMSupplier
                        Adp.Fill(dt)
                        ' Because the filter is on the key, at most one row is expected; an
                        ' unknown ID leaves dr as Nothing.
                        If dt.Rows.Count > 0 Then dr = dt.Rows(0)
                    End Using
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
        Return dr
    End Function


    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <returns>clsDBSMSupplier.clsDtSMSupplier</returns>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDtSMSupplier
        Try
            Dim strSQL As String
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            ' Unfiltered and unsorted: the whole Supplier table, in whatever order the server
            ' returns it.
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    ' The table is not inside a Using here, unlike in GetDataRow, because it is
                    ' returned to the caller, who then owns it; only the command and adapter are
                    ' disposed on return.
                    Dim dt As New clsDtSMSupplier
                    Adp.Fill(dt)
                    ' An empty table, not Nothing, is returned when Supplier has no rows.
                    Return dt
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="strOrderBy">Sort order.</param>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <returns>clsDBSMSupplier.clsDtSMSupplier</returns>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction) As clsDtSMSupplier
        Try
            Dim strSQL As String
            ' strOrderBy is appended as raw SQL text, so it must be a valid ORDER BY list such as
            ' "[Name], [SupplierID] DESC"; an empty string leaves "ORDER BY " with nothing after
            ' it, which fails when Fill runs and surfaces as the wrapped ApplicationException.
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] ORDER BY " & strOrderBy
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Dim dt As New clsDtSMSupplier
                    Adp.Fill(dt)
                    Return dt
                End Using
            End Using

        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDBSMSupplier.clsDtSMSupplier</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    ''' </remarks>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMSupplier
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                ' Same equality conditions as GetRecord; the column name comes from the parameter
                ' name with its '@' removed.
                slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
            Next
            ' No parameters means no WHERE, so the call returns every row, the same as the
            ' overload without parameters.
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    ' Returned to the caller undisposed, as in the unfiltered GetDataTable.
                    Dim dt As New clsDtSMSupplier
                    Adp.Fill(dt)
                    Return dt
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    ''' </summary>
    ''' <param name="strOrderBy">Sort order.</param>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDBSMSupplier.clsDtSMSupplier</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    ''' </remarks>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMSupplier
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
            Next
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            ' Appended after the WHERE clause because SQL requires WHERE to come before ORDER BY;
            ' for @IsMill = True and "[Name]" the text ends " WHERE [IsMill] = @IsMill ORDER BY
            ' [Name]".
            strSQL &= " ORDER BY " & strOrderBy
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                ' The ORDER BY text takes no parameters, so only the WHERE placeholders are bound
                ' here.
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Dim dt As New clsDtSMSupplier
                    Adp.Fill(dt)
                    Return dt
                End Using
            End Using

        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    '''   SQL LIKE comparison.
    ''' </summary>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDBSMSupplier.clsDtSMSupplier</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    '''   Only works for intrinsic datatypes - IE - all params but the String value params will use =.
    ''' </remarks>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMSupplier
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                ' String values use LIKE and all others use "=", so a pattern is only applied to
                ' parameters whose value is a String.
                If TypeOf sqlParam.Value Is String Then
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sqlParam.ParameterName)
                Else
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
                End If
            Next
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Dim dt As New clsDtSMSupplier
                    ' All matching rows are returned in one table, not just the first as in
                    ' GetDataRowLike.
                    Adp.Fill(dt)
                    Return dt
                End Using
            End Using
        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    '''   Table SELECT function.
    '''   SQL LIKE comparison.
    ''' </summary>
    ''' <param name="strOrderBy">Sort order.</param>
    ''' <param name="scConnection"></param>
    ''' <param name="stTransaction"></param>
    ''' <param name="aspParams">Parameters containing column names and values for the WHERE clause.</param>
    ''' <returns>clsDBSMSupplier.clsDtSMSupplier</returns>
    ''' <remarks>
    '''   One statement created for each column passed in.
    '''   Only works for intrinsic datatypes - IE - all params but the String value params will use =.
    ''' </remarks>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMSupplier
        Try
            Dim strSQL As String
            Dim sqlParam As SqlClient.SqlParameter

            Dim slWhere As New List(Of String)
            strSQL = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"
            For Each sqlParam In aspParams
                If sqlParam.ParameterName.StartsWith("@") = False Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sqlParam.ParameterName)
                ' The same per-parameter choice between LIKE and "=" as in GetDataTableLike.
                If TypeOf sqlParam.Value Is String Then
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sqlParam.ParameterName)
                Else
                    slWhere.Add("[" & sqlParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & sqlParam.ParameterName)
                End If
            Next
            If slWhere.Count > 0 Then strSQL &= " WHERE " & Join(slWhere.ToArray, " AND ")
            ' The sort text again follows any WHERE clause; with no parameters the statement is
            ' just the full SELECT followed by " ORDER BY " and the caller's text.
            strSQL &= " ORDER BY " & strOrderBy
            Using Cmd As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
                Cmd.Parameters.AddRange(aspParams)
                Using Adp As New SqlClient.SqlDataAdapter(Cmd)
                    Dim dt As New clsDtSMSupplier
                    Adp.Fill(dt)
                    ' The caller receives the sorted, filtered table and owns it, since it is not
                    ' disposed here.
                    Return dt
                End Using
            End Using

        Catch ex As ThreadAbortException
            Throw
        Catch ex As Exception
            ' Wrapped like the other methods, with the original error kept as InnerException.
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try
    End Function


#End Region


#End Region

End Class
