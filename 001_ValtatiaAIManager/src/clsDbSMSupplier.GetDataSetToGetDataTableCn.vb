' Reads rows of the Supplier table into the typed supplier dataset, data table and data row
' classes, and every query selects the same fixed list of columns. The dataset-returning methods
' open and close their own connection from g_strConnectionStringBrivoRix. The table and row
' methods run on a connection the caller passes in, which the code does not open, close or dispose
' itself; Fill opens a closed connection and closes it again afterwards. Filtered overloads turn
' each SqlParameter name into a column condition joined with AND, and the Like variants use LIKE
' for string values. Sorted overloads send the caller's order text through CheckOrderByClause
' before appending it to the SQL, and all failures other than a thread abort come back as an
' ApplicationException wrapping the original error.
#Region " Imports "

Imports System
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Collections.Generic

#End Region

Partial Friend NotInheritable Class clsDbSMSupplier

#Region " Public Methods "

    ''' <summary>
    ''' Fills a new dataset with the Supplier rows whose SupplierID equals intSupplierID, ordered by
    ''' strOrderBy, over a connection it opens and disposes itself.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal intSupplierID As Integer) As clsDsSMSupplier

        Try

            ' Validating before any SQL is built means a bad clause throws before a connection is
            ' opened. That ApplicationException is then caught by the general handler below and
            ' wrapped a second time, so callers find the "Invalid Order By clause" text in
            ' InnerException.
            Call CheckOrderByClause(strOrderBy)

            ' The order text is concatenated rather than bound, because a parameter supplies a
            ' value, not a column name. Only text that passed the check reaches here, for example
            ' "Name DESC, [CreatedOn]".
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID " & _
                "ORDER BY " & strOrderBy

            ' The connection is owned here: End Using disposes it even when Open or Fill throws,
            ' in which case the explicit Close further down is skipped.
            Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
                scConnection.Open()

                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' AddWithValue infers the parameter type from the Integer argument, so
                    ' @SupplierID is sent as an int.
                    scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

                    Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                        GetDataSetSort = New clsDsSMSupplier
                        ' Fill loads the result into the dataset's DataTable named Supplier,
                        ' creating a table of that name if the dataset has none. A missing ID
                        ' leaves that table empty rather than making the result Nothing.
                        Call sdaSqlDataAdapters.Fill(GetDataSetSort, "Supplier")
                    End Using
                End Using
                ' Runs only on the success path; on an exception the Using block still closes the
                ' connection through Dispose.
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            ' Wraps any failure, including the ApplicationException raised by CheckOrderByClause,
            ' and keeps the original as InnerException with its message copied into the new text.
            Throw New ApplicationException("clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Unsorted key lookup that runs the same connection, parameter and Fill steps as
    ''' GetDataSetSort. A call such as GetRecord(5) binds to this Integer overload rather than the
    ''' ParamArray one.
    ''' </summary>
    Friend Shared Function GetRecord(ByVal intSupplierID As Integer) As clsDsSMSupplier

        Try

            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID"

            Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
                scConnection.Open()

                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

                    Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                        GetRecord = New clsDsSMSupplier
                        Call sdaSqlDataAdapters.Fill(GetRecord, "Supplier")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    Friend Shared Function GetRecord(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSupplier

        Try

            ' Collects one condition per parameter in argument order. Joining them afterwards
            ' avoids any leading or trailing AND handling.
            Dim strWhere As New List(Of String)

            ' Build the select statement.
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' Parse the Sql Parameters to build the Where clause.
            For Each spRecord As SqlParameter In aspParams

                ' Check that the developer has appended the @ at the start of their parameter name.
                If spRecord.ParameterName.StartsWith("@") = False Then
                    ' Raised inside the Try, so callers receive it wrapped by the handler at the
                    ' end of this method.
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spRecord.ParameterName)
                End If

                ' Append this condition to the list.
                strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] = " & spRecord.ParameterName)
            Next spRecord

            ' Create the Where clause.
            If strWhere.Count > 0 Then
                ' Join places AND between conditions, so @IsMill and @FacilityID give " WHERE
                ' [IsMill] = @IsMill AND [FacilityID] = @FacilityID". With no parameters the WHERE
                ' is left out entirely.
                strSQL &= " WHERE " & Join(strWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
                scConnection.Open()

                Using scCommand As New SqlCommand(strSQL, scConnection)
                    ' The same parameter objects are attached to the command, so their names match
                    ' the placeholders written above. ADO.NET lets a SqlParameter sit in only one
                    ' parameter collection, so callers should pass fresh parameter objects rather
                    ' than ones already added to another command.
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                        GetRecord = New clsDsSMSupplier
                        Call sdaSqlDataAdapters.Fill(GetRecord, "Supplier")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as the parameter overload of GetRecord, except that string-valued parameters are
    ''' compared with LIKE, so the caller can put SQL wildcards in the value.
    ''' </summary>
    Friend Shared Function GetRecordLike(ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSupplier

        Try

            Dim strWhere As New List(Of String)

            ' Build the select statement.
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' Parse the Sql Parameters to build the Where clause.
            For Each spRecord As SqlParameter In aspParams

                ' Check that the developer has appended the @ at the start of their parameter name.
                If spRecord.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spRecord.ParameterName)
                End If

                ' Append this condition to the list.
                If TypeOf spRecord.Value Is String Then
                    ' Only the value's runtime type decides the operator. A value of "Mill%" on
                    ' @Name gives [Name] LIKE @Name and matches names starting with Mill, while a
                    ' string with no % or _ acts much like equality.
                    strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] LIKE " & spRecord.ParameterName)
                Else
                    ' Values that are not strings, such as Integer, Boolean or DBNull, fall
                    ' through to a plain equality test.
                    strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] = " & spRecord.ParameterName)
                End If
            Next spRecord

            ' Create the Where clause.
            If strWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(strWhere.ToArray, " AND ")
            End If

            Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)
                scConnection.Open()

                Using scCommand As New SqlCommand(strSQL, scConnection)
                    scCommand.Parameters.AddRange(aspParams)

                    Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                        GetRecordLike = New clsDsSMSupplier
                        Call sdaSqlDataAdapters.Fill(GetRecordLike, "Supplier")
                    End Using
                End Using
                scConnection.Close()
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns the first Supplier row read over the caller's connection with no filter, or Nothing
    ''' when the table is empty. The query has no ORDER BY, so which row comes first is not fixed.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrSMSupplier

        ' Preset so the function returns Nothing when the query yields no rows.
        GetDataRow = Nothing

        Try

            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' The connection belongs to the caller and is not disposed here. Fill opens it if it
            ' is closed and closes it afterwards, but leaves an already open connection open. No
            ' transaction is set on the command, so the connection must not be in a pending local
            ' transaction.
            Using scCommand As New SqlCommand(strSQL, scConnection)

                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)

                    Using dtSMSupplier As New clsDtSMSupplier

                        Call sdaSqlDataAdapters.Fill(dtSMSupplier)

                        If dtSMSupplier.Rows.Count > 0 Then
                            ' Only the first row is returned and any further rows are dropped. If
                            ' the row is not a clsDrSMSupplier, DirectCast throws
                            ' InvalidCastException, which the handler below wraps.
                            GetDataRow = DirectCast(dtSMSupplier.Rows(0), clsDrSMSupplier)
                        End If

                    End Using

                End Using

            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered single-row lookup on the caller's connection that builds its WHERE clause exactly
    ''' as the parameter overload of GetRecord does. It returns the first matching row, or Nothing
    ''' when none match. With no parameters it returns the first row of the whole table.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrSMSupplier

        GetDataRow = Nothing

        Try

            Dim strWhere As New List(Of String)

            ' Build the select statement.
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' Parse the Sql Parameters to build the Where clause.
            For Each spRecord As SqlParameter In aspParams

                ' Check that the developer has appended the @ at the start of their parameter name.
                If spRecord.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spRecord.ParameterName)
                End If

                ' Append this condition to the list.
                strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] = " & spRecord.ParameterName)
            Next spRecord

            ' Create the Where clause.
            If strWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(strWhere.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddRange(aspParams)

                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)

                    Using dtSMSupplier As New clsDtSMSupplier

                        Call sdaSqlDataAdapters.Fill(dtSMSupplier)

                        If dtSMSupplier.Rows.Count > 0 Then
                            GetDataRow = DirectCast(dtSMSupplier.Rows(0), clsDrSMSupplier)
                        End If

                    End Using

                End Using

            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Single-row counterpart of GetRecordLike: string values are matched with LIKE and others with
    ''' =. A pattern such as "A%" may match several suppliers, and without an ORDER BY it is not
    ''' fixed which of them is returned.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDrSMSupplier

        GetDataRowLike = Nothing

        Try

            Dim strWhere As New List(Of String)

            ' Build the select statement.
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' Parse the Sql Parameters to build the Where clause.
            For Each spRecord As SqlParameter In aspParams

                ' Check that the developer has appended the @ at the start of their parameter name.
                If spRecord.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spRecord.ParameterName)
                End If

                ' Append this condition to the list.
                If TypeOf spRecord.Value Is String Then
                    strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] LIKE " & spRecord.ParameterName)
                Else
                    strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] = " & spRecord.ParameterName)
                End If
            Next spRecord

            ' Create the Where clause.
            If strWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(strWhere.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddRange(aspParams)

                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)

                    Using dtSMSupplier As New clsDtSMSupplier

                        Call sdaSqlDataAdapters.Fill(dtSMSupplier)

                        If dtSMSupplier.Rows.Count > 0 Then
                            GetDataRowLike = DirectCast(dtSMSupplier.Rows(0), clsDrSMSupplier)
                        End If

                    End Using

                End Using

            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Key lookup on the caller's connection that returns the row whose SupplierID equals
    ''' intSupplierID, or Nothing when no supplier has that ID.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal intSupplierID As Integer) As clsDrSMSupplier

        GetDataRow = Nothing

        Try

            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] WHERE [SupplierID] = @SupplierID"

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddWithValue("@SupplierID", intSupplierID)

                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)

                    Using dtSMSupplier As New clsDtSMSupplier

                        Call sdaSqlDataAdapters.Fill(dtSMSupplier)

                        If dtSMSupplier.Rows.Count > 0 Then
                            GetDataRow = DirectCast(dtSMSupplier.Rows(0), clsDrSMSupplier)
                        End If

                    End Using

                End Using

            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Loads every Supplier row into a new typed table over the caller's connection. An empty
    ''' table, not Nothing, means there were no rows.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection) As clsDtSMSupplier

        Try

            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            Using scCommand As New SqlCommand(strSQL, scConnection)
                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                    GetDataTable = New clsDtSMSupplier()
                    Call sdaSqlDataAdapters.Fill(GetDataTable)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Loads all Supplier rows over the caller's connection in the order given by strOrderBy.
    ''' Unlike GetDataSetSort it has no SupplierID filter.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection) As clsDtSMSupplier

        Try

            ' Checked first, so an invalid clause throws before the command is built. In this
            ' overload the order text comes before the connection in the parameter list.
            Call CheckOrderByClause(strOrderBy)

            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier] " & _
                "ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSQL, scConnection)
                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                    GetDataTableSort = New clsDtSMSupplier()
                    Call sdaSqlDataAdapters.Fill(GetDataTableSort)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Filtered table load that returns every row matching all the parameter conditions. Strings
    ''' are also compared with =, so % or _ in a string value is matched literally here.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSupplier

        Try

            Dim strWhere As New List(Of String)

            ' Build the select statement.
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' Parse the Sql Parameters to build the Where clause.
            For Each spRecord As SqlParameter In aspParams

                ' Check that the developer has appended the @ at the start of their parameter name.
                If spRecord.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spRecord.ParameterName)
                End If

                ' Append this condition to the list.
                strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] = " & spRecord.ParameterName)
            Next spRecord

            ' Create the Where clause.
            If strWhere.Count > 0 Then
                strSQL &= " WHERE " & Join(strWhere.ToArray, " AND ")
            End If

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddRange(aspParams)

                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                    GetDataTable = New clsDtSMSupplier()
                    Call sdaSqlDataAdapters.Fill(GetDataTable)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Combines the equality filter of GetDataTable with the checked sort, returning all matching
    ''' rows in the requested order.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSupplier

        Try

            ' Validation runs before the parameter loop, so a bad order clause is reported even
            ' when a parameter name also lacks its @.
            Call CheckOrderByClause(strOrderBy)

            Dim strWhere As New List(Of String)

            ' Build the select statement.
            Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier] FROM [Supplier]"

            ' Parse the Sql Parameters to build the Where clause.
            For Each spRecord As SqlParameter In aspParams

                ' Check that the developer has appended the @ at the start of their parameter name.
                If spRecord.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spRecord.ParameterName)
                End If

                ' Append this condition to the list.
                strWhere.Add("[" & spRecord.ParameterName.Trim("@"c) & "] = " & spRecord.ParameterName)
            Next spRecord

            ' Create the Where clause.
            If strWhere.Count > 0 Then
                ' The WHERE clause is appended before ORDER BY, which SQL requires at the end,
                ' giving for example " WHERE [IsMill] = @IsMill ORDER BY Name ASC".
                strSQL &= " WHERE " & Join(strWhere.ToArray, " AND ")
            End If

            ' Append the Order By clause.
            strSQL &= " ORDER BY " & strOrderBy

            Using scCommand As New SqlCommand(strSQL, scConnection)
                scCommand.Parameters.AddRange(aspParams)

                Using sdaSqlDataAdapters As New SqlDataAdapter(scCommand)
                    GetDataTableSort = New clsDtSMSupplier()
                    Call sdaSqlDataAdapters.Fill(GetDataTableSort)
                End Using
            End Using
        Catch ex As System.Threading.ThreadAbortException
            ' Ignore this special exception when Response.End is called
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
        End Try

    End Function

#End Region

#Region " Private Methods "

    ' Columns of the Supplier table that may appear in an Order By clause.
    Private Shared ReadOnly s_hsOrderByColumns As New HashSet(Of String)(New String() {"SupplierID", "Name", "SupplierTypeID", "CurrencyID", "ExternalReference", "TaxCodeID", "CreatedBy", "CreatedOn", "UpdatedBy", "UpdatedOn", "System", "SystemKey", "Version", "PaymentTermsID", "IsMill", "IsTransport", "EDIFileFormat", "EDIReference", "EDIEMail", "EDISubjectHeaderSuffix", "RollRefReference", "RollRefEDIEmail", "RollReferenceInterface", "POEDIReference", "POEDIEmail", "POEDIInterfaceOut", "POEDIInterfaceIn", "POEDIReferenceReturn", "POEDIEmailReturn", "FacilityID", "IsEstimateSupplier"}, StringComparer.OrdinalIgnoreCase)

    ' Accept only an Order By clause made of Supplier columns, each optionally followed by ASC or DESC.
    Private Shared Sub CheckOrderByClause(ByVal strOrderBy As String)

        ' Null, empty or whitespace-only text is rejected at once, so each sorted query has at
        ' least one sort column.
        Dim blnValid As Boolean = Not String.IsNullOrWhiteSpace(strOrderBy)

        If blnValid Then
            ' Each comma-separated item is checked on its own. A trailing comma, as in "Name,",
            ' yields an empty item that fails the length test below.
            For Each strItem As String In strOrderBy.Split(","c)
                ' Splitting on spaces, tabs and line breaks and dropping empty entries reduces "
                ' Name   DESC " to exactly the two tokens Name and DESC.
                Dim astrParts() As String = strItem.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)

                ' An item must be a column alone or a column plus one direction. "Name DESC NULLS"
                ' with three tokens and an empty item with none are both refused.
                If astrParts.Length < 1 OrElse astrParts.Length > 2 Then
                    blnValid = False
                    Exit For
                End If

                Dim strColumn As String = astrParts(0)
                ' Strips one pair of square brackets so that "[CreatedOn]" is looked up as
                ' CreatedOn. The length test leaves "[]" as it is, and it then fails the lookup.
                If strColumn.Length > 2 AndAlso strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then
                    strColumn = strColumn.Substring(1, strColumn.Length - 2)
                End If

                ' The lookup ignores case, so "name" and "NAME" both pass. A token carrying any
                ' extra character, such as a semicolon or parenthesis, matches no listed column
                ' and is refused.
                If Not s_hsOrderByColumns.Contains(strColumn) Then
                    blnValid = False
                    Exit For
                End If

                ' The optional second token may only be ASC or DESC, in any letter case.
                If astrParts.Length = 2 AndAlso Not (String.Equals(astrParts(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(astrParts(1), "DESC", StringComparison.OrdinalIgnoreCase)) Then
                    blnValid = False
                    Exit For
                End If
            Next strItem
        End If

        ' A single bad item rejects the whole clause, and the message repeats the caller's text
        ' unchanged.
        If Not blnValid Then
            Throw New ApplicationException("Invalid Order By clause: " & strOrderBy)
        End If

    End Sub

#End Region

End Class
