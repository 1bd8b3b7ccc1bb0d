' Reads and writes rows of the SalesInvoiceItem table through ADO.NET for the shared data-access
' class. The two Update methods run on a connection and transaction that the caller supplies. The
' caller must open that connection, and it keeps the commit, the rollback and the closing. Every
' select method opens and closes its own connection, so it works outside any such transaction.
' Selects fill a typed table, and the single-row functions cast its first row to the typed row
' class or return Nothing. The dynamic variants turn each SqlParameter name, minus its '@', into a
' column name, and every failure except a thread abort is rethrown as an ApplicationException that
' wraps the original.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " Update Methods "

    ''' <summary>
    ''' Overwrites every column of one row, chosen by intSalesInvoiceItemID, with the values given.
    ''' Nullable arguments become SQL NULL. Non-nullable numbers are always written, so a caller
    ''' cannot leave a column unchanged here; the ParamArray overload does that. If the ID matches
    ''' no row, ExecuteNonQuery affects zero rows and no error is raised.
    ''' </summary>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, _
                                        ByVal stTransaction As SqlTransaction, _
                                        ByVal intSalesInvoiceItemID As Int32, _
                                        ByVal intSalesInvoiceID As Int32, _
                                        ByVal intSalesOrderItemID As Int32?, _
                                        ByVal intTransActionLineID As Int32?, _
                                        ByVal intLineTypeID As Int32, _
                                        ByVal strDescription As String, _
                                        ByVal intItemID As Int32?, _
                                        ByVal dblLength As Double, _
                                        ByVal dblWidth As Double, _
                                        ByVal dblWeight As Double, _
                                        ByVal dblArea As Double, _
                                        ByVal strCustomerPartNumber As String, _
                                        ByVal dtDeliveryDate As Date?, _
                                        ByVal intItemLocationID As Int32?, _
                                        ByVal intCostCodeID As Int32, _
                                        ByVal dblInvoicedQuantity As Double, _
                                        ByVal bytDeliveredInFull As Byte, _
                                        ByVal intUnitID As Int32, _
                                        ByVal dblOriginalUnitPrice As Double, _
                                        ByVal dblUnitPrice As Double, _
                                        ByVal dblDiscountPercent As Double?, _
                                        ByVal dblOriginalDiscountValue As Double, _
                                        ByVal dblDiscountValue As Double, _
                                        ByVal intTaxCodeID As Int32?, _
                                        ByVal dblTaxPercent As Double, _
                                        ByVal dblOriginalTaxValue As Double, _
                                        ByVal dblTaxValue As Double, _
                                        ByVal dblOriginalValue As Double, _
                                        ByVal dblValue As Double, _
                                        ByVal strNotes As String, _
                                        ByVal intLineNumber As Int32?, _
                                        ByVal intContractID As Int32?, _
                                        ByVal intContractInvoiceScheduleID As Int32?, _
                                        ByVal intContractMarkPhaseLotID As Int32?, _
                                        ByVal intMarkID As Int32?, _
                                        ByVal intQSAnalysisCategoryID As Int32?)

        ' Any failure, from building the parameters to executing the command, ends in the Catch
        ' blocks below, so callers see one exception type.
        Try

            ' Create the SQL Command
            Const strSQL As String = "UPDATE [SalesInvoiceItem] SET [SalesInvoiceID] = @SalesInvoiceID, [SalesOrderItemID] = @SalesOrderItemID, [TransActionLineID] = @TransActionLineID, [LineTypeID] = @LineTypeID, [Description] = @Description, [ItemID] = @ItemID, [Length] = @Length, [Width] = @Width, [Weight] = @Weight, [Area] = @Area, [CustomerPartNumber] = @CustomerPartNumber, [DeliveryDate] = @DeliveryDate, [ItemLocationID] = @ItemLocationID, [CostCodeID] = @CostCodeID, [InvoicedQuantity] = @InvoicedQuantity, [DeliveredInFull] = @DeliveredInFull, [UnitID] = @UnitID, [OriginalUnitPrice] = @OriginalUnitPrice, [UnitPrice] = @UnitPrice, [DiscountPercent] = @DiscountPercent, [OriginalDiscountValue] = @OriginalDiscountValue, [DiscountValue] = @DiscountValue, [TaxCodeID] = @TaxCodeID, [TaxPercent] = @TaxPercent, [OriginalTaxValue] = @OriginalTaxValue, [TaxValue] = @TaxValue, [OriginalValue] = @OriginalValue, [Value] = @Value, [Notes] = @Notes, [LineNumber] = @LineNumber, [ContractID] = @ContractID, [ContractInvoiceScheduleID] = @ContractInvoiceScheduleID, [ContractMarkPhaseLotID] = @ContractMarkPhaseLotID, [MarkID] = @MarkID, [QSAnalysisCategoryID] = @QSAnalysisCategoryID WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"
            ' The command is bound to the caller's transaction. If the connection has a pending
            ' local transaction and the command does not name it, SqlClient refuses to execute.
            ' The Using disposes only the command and leaves the connection and transaction to the
            ' caller.
            Using cmdToExecute As New SqlCommand(strSQL, scConnection, stTransaction)

                ' Add the parameters
                With cmdToExecute.Parameters
                    ' The key is only used in the WHERE clause and is never itself changed.
                    .Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
                    ' This may move the line to another invoice, because SalesInvoiceID is
                    ' rewritten like any other column.
                    .Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
                    ' A parameter whose Value is Nothing is not sent, and the statement then fails
                    ' for a missing parameter. Each nullable argument is therefore mapped to
                    ' DBNull.Value so that the column is set to NULL instead.
                    If intSalesOrderItemID Is Nothing Then .Add("@SalesOrderItemID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
                    If intTransActionLineID Is Nothing Then .Add("@TransActionLineID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
                    .Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
                    ' A Nothing string is stored as NULL, but an empty string is stored as an
                    ' empty string.
                    If strDescription Is Nothing Then .Add("@Description", SqlDbType.NVarChar).Value = System.DBNull.Value Else .Add("@Description", SqlDbType.NVarChar).Value = strDescription
                    If intItemID Is Nothing Then .Add("@ItemID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@ItemID", SqlDbType.Int).Value = intItemID
                    ' The measurement and money arguments are plain Doubles, so 0 is written as 0
                    ' and never as NULL.
                    .Add("@Length", SqlDbType.Float).Value = dblLength
                    .Add("@Width", SqlDbType.Float).Value = dblWidth
                    .Add("@Weight", SqlDbType.Float).Value = dblWeight
                    .Add("@Area", SqlDbType.Float).Value = dblArea
                    If strCustomerPartNumber Is Nothing Then .Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = System.DBNull.Value Else .Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
                    ' SQL datetime starts at 1 January 1753, so an earlier Date value makes the
                    ' command fail.
                    If dtDeliveryDate Is Nothing Then .Add("@DeliveryDate", SqlDbType.DateTime).Value = System.DBNull.Value Else .Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
                    If intItemLocationID Is Nothing Then .Add("@ItemLocationID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
                    .Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
                    .Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
                    ' DeliveredInFull is passed as a Byte, which matches TinyInt's 0 to 255 range
                    ' exactly. Any flag meaning is up to the callers.
                    .Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
                    .Add("@UnitID", SqlDbType.Int).Value = intUnitID
                    .Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
                    .Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
                    ' Only the percentage may be NULL here; the discount values beside it are
                    ' always numeric.
                    If dblDiscountPercent Is Nothing Then .Add("@DiscountPercent", SqlDbType.Float).Value = System.DBNull.Value Else .Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
                    .Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
                    .Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
                    ' A missing tax code gives NULL, while TaxPercent and the tax values are still
                    ' written as numbers.
                    If intTaxCodeID Is Nothing Then .Add("@TaxCodeID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    .Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
                    .Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
                    .Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
                    .Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
                    .Add("@Value", SqlDbType.Float).Value = dblValue
                    If strNotes Is Nothing Then .Add("@Notes", SqlDbType.NVarChar).Value = System.DBNull.Value Else .Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                    ' LineNumber is nullable, so a line can be saved with no position.
                    If intLineNumber Is Nothing Then .Add("@LineNumber", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
                    If intContractID Is Nothing Then .Add("@ContractID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@ContractID", SqlDbType.Int).Value = intContractID
                    If intContractInvoiceScheduleID Is Nothing Then .Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
                    If intContractMarkPhaseLotID Is Nothing Then .Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
                    If intMarkID Is Nothing Then .Add("@MarkID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@MarkID", SqlDbType.Int).Value = intMarkID
                    If intQSAnalysisCategoryID Is Nothing Then .Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = System.DBNull.Value Else .Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
                End With

                ' Exceute the command
                cmdToExecute.ExecuteNonQuery()

            End Using

        Catch Ex As System.Threading.ThreadAbortException
            ' A thread abort is rethrown as it is, rather than wrapped, so callers still see a
            ' ThreadAbortException. The runtime would re-raise the abort at the end of the Catch
            ' anyway.
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.Update: Error updating record in table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

    End Sub

    Friend Shared Sub Update(ByVal scConnection As SqlConnection, _
                                ByVal stTransaction As SqlTransaction, _
                                ByVal intSalesInvoiceItemID As Int32, _
                                ByVal ParamArray aspParams() As SqlParameter)

        ' strSQL is built from the parameter names, so the column list depends entirely on what
        ' the caller passes.
        Dim strSQL As String
        Dim strParams As New List(Of String)

        Try

            ' Validate inputs and prepare
            For Each pmParameter As SqlParameter In aspParams
                ' The SQL text uses the parameter name as written. A name without '@' could not be
                ' a placeholder, so it is rejected before any SQL is built.
                If Not pmParameter.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pmParameter.ParameterName)
                Else
                    ' TrimStart removes the leading '@' to give the column name, for example
                    ' "@Value" becomes "[Value] = @Value". A name that matches no column makes the
                    ' statement fail, and that failure is wrapped below.
                    strParams.Add("[" & pmParameter.ParameterName.TrimStart("@"c) & "] = " & pmParameter.ParameterName)
                End If
            Next

            ' Create the SQL Command
            strSQL = "UPDATE [SalesInvoiceItem] SET " & String.Join(", ", strParams.ToArray) & " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"
            Using cmdToExecute As New SqlCommand(strSQL, scConnection, stTransaction)

                ' Add the parameters
                cmdToExecute.Parameters.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
                ' The caller's SqlParameter objects are attached as they are. A parameter already
                ' held by another command's collection cannot be added, so fresh objects are
                ' needed for each call. Passing @SalesInvoiceItemID again would declare that
                ' variable twice.
                cmdToExecute.Parameters.AddRange(aspParams)

                ' Exceute the command
                cmdToExecute.ExecuteNonQuery()

            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.Update: Error updating record in table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

    End Sub

#End Region

#Region " Select Methods "

    ''' <summary>
    ''' Returns the first row of the whole table, or Nothing when the table is empty. With no ORDER
    ''' BY, which row comes first is up to the server.
    ''' </summary>
    Friend Shared Function GetDataRow() As clsDrSMSalesInvoiceItem

        Dim drReturn As clsDrSMSalesInvoiceItem = Nothing

        Try

            ' Create the SQL Command
            Dim strSQL As String = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            ' The select opens its own connection from the shared connection string, so it never
            ' sees uncommitted changes from a caller's Update transaction.
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionStringBrivoRix)
                scConnection.Open()
                Using cmdToExecute As New SqlCommand(strSQL, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(cmdToExecute)
                        Using dtTable As New clsDtSMSalesInvoiceItem
                            sdaAdapter.Fill(dtTable)
                            ' The cast relies on the typed table creating rows of the typed row
                            ' class. Only row 0 is kept, and any further rows are dropped.
                            If dtTable.Rows.Count > 0 Then drReturn = CType(dtTable.Rows(0), clsDrSMSalesInvoiceItem)
                        End Using
                    End Using
                End Using
                ' Closing here comes before the Using disposes the connection; the dispose after
                ' it does no further harm.
                scConnection.Close()
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

        Return drReturn

    End Function

    Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlParameter) As clsDrSMSalesInvoiceItem

        Dim drReturn As clsDrSMSalesInvoiceItem = Nothing

        Try

            Dim strSQL As String
            Dim pmParameter As SqlParameter
            Dim strParams As New List(Of String)

            ' Create the SQL Command
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each pmParameter In aspParams
                ' The name check runs before the connection is opened, so a bad name fails without
                ' a round trip to the database.
                If Not pmParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pmParameter.ParameterName)
                ' Trim("@"c) removes '@' from both ends of the name to form the column name.
                strParams.Add("[" & pmParameter.ParameterName.Trim("@"c) & "] = " & pmParameter.ParameterName)
            Next
            ' A parameter whose value is DBNull produces "= NULL". Under the default ANSI_NULLS
            ' setting that matches nothing, so the function returns Nothing rather than a row with
            ' a NULL column.
            If strParams.Count > 0 Then strSQL = strSQL & " WHERE " & Join(strParams.ToArray, " AND ")

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionStringBrivoRix)
                scConnection.Open()
                Using cmdToExecute As New SqlCommand(strSQL, scConnection)
                    ' The same parameter objects supply both the placeholders and the values, so
                    ' their names must match the WHERE text exactly.
                    cmdToExecute.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(cmdToExecute)
                        Using dtTable As New clsDtSMSalesInvoiceItem
                            sdaAdapter.Fill(dtTable)
                            ' Only the first matching row is returned, and the order is not
                            ' defined when several rows match.
                            If dtTable.Rows.Count > 0 Then drReturn = CType(dtTable.Rows(0), clsDrSMSalesInvoiceItem)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

        Return drReturn

    End Function

    Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlParameter) As clsDrSMSalesInvoiceItem

        Dim drReturn As clsDrSMSalesInvoiceItem = Nothing

        Try

            Dim strSQL As String
            Dim pmParameter As SqlParameter
            Dim strParams As New List(Of String)

            ' Create the SQL Command
            strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each pmParameter In aspParams
                If Not pmParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pmParameter.ParameterName)
                ' The choice depends on the runtime type of Value, not on SqlDbType. A DBNull
                ' value or a numeric value uses "=", even for a text column.
                If TypeOf pmParameter.Value Is String Then
                    ' A string with no wildcard characters compares much like equality under LIKE.
                    ' A literal '%' or '_' in the value acts as a wildcard.
                    strParams.Add("[" & pmParameter.ParameterName.Trim("@"c) & "] LIKE " & pmParameter.ParameterName)
                Else
                    strParams.Add("[" & pmParameter.ParameterName.Trim("@"c) & "] = " & pmParameter.ParameterName)
                End If
            Next
            ' With no parameters, every row qualifies and the first one returned is kept.
            If strParams.Count > 0 Then strSQL = strSQL & " WHERE " & Join(strParams.ToArray, " AND ")

            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionStringBrivoRix)
                scConnection.Open()
                Using cmdToExecute As New SqlCommand(strSQL, scConnection)
                    ' The parameters are attached unchanged, so their values reach LIKE as typed,
                    ' with no escaping added here.
                    cmdToExecute.Parameters.AddRange(aspParams)
                    Using sdaAdapter As New SqlDataAdapter(cmdToExecute)
                        Using dtTable As New clsDtSMSalesInvoiceItem
                            sdaAdapter.Fill(dtTable)
                            If dtTable.Rows.Count > 0 Then drReturn = CType(dtTable.Rows(0), clsDrSMSalesInvoiceItem)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

        Return drReturn

    End Function

    ''' <summary>
    ''' Primary-key lookup. It returns the row with this SalesInvoiceItemID, or Nothing when none
    ''' exists.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal intSalesInvoiceItemID As Int32) As clsDrSMSalesInvoiceItem

        Dim drReturn As clsDrSMSalesInvoiceItem = Nothing

        Try

            ' Create the SQL Command
            Dim strSQL As String = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionStringBrivoRix)
                scConnection.Open()
                Using cmdToExecute As New SqlCommand(strSQL, scConnection)
                    ' AddWithValue infers SqlDbType.Int from the Int32 argument, matching the
                    ' explicit Int used in Update.
                    cmdToExecute.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
                    Using sdaAdapter As New SqlDataAdapter(cmdToExecute)
                        Using dtTable As New clsDtSMSalesInvoiceItem
                            sdaAdapter.Fill(dtTable)
                            ' At most one row can match the key, so taking row 0 loses nothing.
                            If dtTable.Rows.Count > 0 Then drReturn = CType(dtTable.Rows(0), clsDrSMSalesInvoiceItem)
                        End Using
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataRow: Error retrieving data from table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

        Return drReturn

    End Function

    ''' <summary>
    ''' Loads every row into a new typed table. When SalesInvoiceItem has no rows, a successful call
    ''' returns an empty table, never Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDtSMSalesInvoiceItem

        Dim dtReturn As clsDtSMSalesInvoiceItem

        Try

            ' Create the SQL Command
            Dim strSQL As String = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionStringBrivoRix)
                scConnection.Open()
                Using cmdToExecute As New SqlCommand(strSQL, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(cmdToExecute)
                        ' The table is created inside the Using blocks but is not disposed by
                        ' them, because it is the result handed back.
                        dtReturn = New clsDtSMSalesInvoiceItem
                        sdaAdapter.Fill(dtReturn)
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

        ' dtReturn is always assigned when this line is reached, because every failure before it
        ' leaves the function by an exception.
        Return dtReturn

    End Function

    ''' <summary>
    ''' Like GetDataTable, but sorted by strOrderBy, which is spliced into the SQL text and checked
    ''' against a pattern first.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtSMSalesInvoiceItem

        Dim dtReturn As clsDtSMSalesInvoiceItem

        Try

            ' Only allow column names with an optional sort direction
            If strOrderBy Is Nothing OrElse Not Regex.IsMatch(strOrderBy, "^\s*(\[?\w+\]?\.)?\[?\w+\]?(\s+(ASC|DESC))?(\s*,\s*(\[?\w+\]?\.)?\[?\w+\]?(\s+(ASC|DESC))?)*\s*$", RegexOptions.IgnoreCase) Then
                ' The pattern accepts a comma-separated list of columns. Each column may be
                ' bracketed, may have one qualifier ending in a dot, and may be followed by ASC or
                ' DESC in any case. For example, "[LineNumber] DESC, dbo.Value asc" passes, while
                ' "LineNumber; Value" and Nothing do not. Digits count as word characters, so "1"
                ' passes and sorts by the first selected column.
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If

            ' Create the SQL Command
            Dim strSQL As String = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] ORDER BY " & strOrderBy
            ' A column name that passes the pattern but does not exist only fails at the server,
            ' and that error is wrapped below.
            Using scConnection As New SqlConnection(mdlDeclaration.g_strConnectionStringBrivoRix)
                scConnection.Open()
                Using cmdToExecute As New SqlCommand(strSQL, scConnection)
                    Using sdaAdapter As New SqlDataAdapter(cmdToExecute)
                        dtReturn = New clsDtSMSalesInvoiceItem
                        sdaAdapter.Fill(dtReturn)
                    End Using
                End Using
                scConnection.Close()
            End Using

        Catch Ex As System.Threading.ThreadAbortException
            Throw
        Catch Ex As Exception
            ' Return the main error to the calling function
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Ex.Message, Ex)
        End Try

        ' Rows come back in the order the server produced for the ORDER BY. Ties between rows are
        ' left in whatever order the server returns them.
        Return dtReturn

    End Function

#End Region

End Class
