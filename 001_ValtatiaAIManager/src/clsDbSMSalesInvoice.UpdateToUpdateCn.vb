' Writes changes to one row of the SalesInvoice table, chosen by SalesInvoiceID, through four
' Update overloads. Two overloads take every column as an argument and rewrite the whole row. The
' other two take only the SqlParameter objects a caller supplies and build a SET clause from their
' names. Each pair has one version that opens its own connection from a shared global connection
' string and one that runs on a connection the caller passes in. All four report failures the same
' way: a ThreadAbortException is rethrown unchanged, and any other exception is wrapped in an
' ApplicationException that keeps the original as its inner exception.
Option Strict On
Option Explicit On
Option Infer Off


Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Threading


Partial Friend NotInheritable Class clsDbSMSalesInvoice

#Region "Update Records"

    ''' <summary>
    ''' Update records in table [SalesInvoice]
    ''' </summary>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <param name="strName"></param>
    ''' <param name="strDescription"></param>
    ''' <param name="intSalesInvoiceTypeID"></param>
    ''' <param name="dtInvoiceDate"></param>
    ''' <param name="intStatusID"></param>
    ''' <param name="intCustomerID"></param>
    ''' <param name="intCustomerBillingAddressID"></param>
    ''' <param name="strCustomerReference"></param>
    ''' <param name="intOrderCategory"></param>
    ''' <param name="intCurrencyID"></param>
    ''' <param name="dtExchangeRateDate"></param>
    ''' <param name="dblExchangeRate"></param>
    ''' <param name="intPaymentTermsID"></param>
    ''' <param name="dtPaymentDueBy"></param>
    ''' <param name="intTaxCodeID"></param>
    ''' <param name="intContractID"></param>
    ''' <param name="strNotes"></param>
    ''' <param name="blnExported"></param>
    ''' <param name="strExportedBy"></param>
    ''' <param name="dtExportedOn"></param>
    ''' <param name="strCreatedBy"></param>
    ''' <param name="dtCreatedOn"></param>
    ''' <param name="strUpdatedBy"></param>
    ''' <param name="dtUpdatedOn"></param>
    ''' <param name="intVersion"></param>
    ''' <param name="blnPaymentReceived"></param>
    ''' <param name="strPaymentReceivedBy"></param>
    ''' <param name="dtPaymentReceivedOn"></param>
    Friend Shared Sub Update(ByVal intSalesInvoiceID As Integer, ByVal strName As String, ByVal strDescription As String, ByVal intSalesInvoiceTypeID As Integer, ByVal dtInvoiceDate As Date, ByVal intStatusID As Integer, ByVal intCustomerID As Integer, ByVal intCustomerBillingAddressID As Nullable(Of Integer), ByVal strCustomerReference As String, ByVal intOrderCategory As Nullable(Of Integer), ByVal intCurrencyID As Nullable(Of Integer), ByVal dtExchangeRateDate As Nullable(Of Date), ByVal dblExchangeRate As Nullable(Of Double), ByVal intPaymentTermsID As Nullable(Of Integer), ByVal dtPaymentDueBy As Nullable(Of Date), ByVal intTaxCodeID As Nullable(Of Integer), ByVal intContractID As Nullable(Of Integer), ByVal strNotes As String, ByVal blnExported As Boolean, ByVal strExportedBy As String, ByVal dtExportedOn As Nullable(Of Date), ByVal strCreatedBy As String, ByVal dtCreatedOn As Nullable(Of Date), ByVal strUpdatedBy As String, ByVal dtUpdatedOn As Nullable(Of Date), ByVal intVersion As Integer, ByVal blnPaymentReceived As Boolean, ByVal strPaymentReceivedBy As String, ByVal dtPaymentReceivedOn As Nullable(Of Date))

        ' Everything below, including opening the connection, is inside this Try, so a failed
        ' Open, a failed command and a failed execution all reach the same wrapping Catch.
        Try

            ' Every column except SalesInvoiceID is overwritten, so a caller changing one field
            ' must still pass the current values of all the others. The WHERE clause filters only
            ' on SalesInvoiceID, not on Version. An ID that matches no row changes nothing and
            ' raises no error, because the row count returned by ExecuteNonQuery is not checked.
            Dim strSQL As String = "UPDATE [SalesInvoice] " & _
             "SET [Name] = @Name, " & _
             "[Description] = @Description, " & _
             "[SalesInvoiceTypeID] = @SalesInvoiceTypeID, " & _
             "[InvoiceDate] = @InvoiceDate, " & _
             "[StatusID] = @StatusID, " & _
             "[CustomerID] = @CustomerID, " & _
             "[CustomerBillingAddressID] = @CustomerBillingAddressID, " & _
             "[CustomerReference] = @CustomerReference, " & _
             "[OrderCategory] = @OrderCategory, " & _
             "[CurrencyID] = @CurrencyID, " & _
             "[ExchangeRateDate] = @ExchangeRateDate, " & _
             "[ExchangeRate] = @ExchangeRate, " & _
             "[PaymentTermsID] = @PaymentTermsID, " & _
             "[PaymentDueBy] = @PaymentDueBy, " & _
             "[TaxCodeID] = @TaxCodeID, " & _
             "[ContractID] = @ContractID, " & _
             "[Notes] = @Notes, " & _
             "[Exported] = @Exported, " & _
             "[ExportedBy] = @ExportedBy, " & _
             "[ExportedOn] = @ExportedOn, " & _
             "[CreatedBy] = @CreatedBy, " & _
             "[CreatedOn] = @CreatedOn, " & _
             "[UpdatedBy] = @UpdatedBy, " & _
             "[UpdatedOn] = @UpdatedOn, " & _
             "[Version] = @Version, " & _
             "[PaymentReceived] = @PaymentReceived, " & _
             "[PaymentReceivedBy] = @PaymentReceivedBy, " & _
             "[PaymentReceivedOn] = @PaymentReceivedOn " & _
             "WHERE [SalesInvoiceID] = @SalesInvoiceID"

            ' A new connection is created for each call and disposed at the end of the Using
            ' block, so this overload never shares a connection or transaction with its caller.
            Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)

                ' The connection must be open before ExecuteNonQuery runs; SqlCommand does not
                ' open it on its own.
                scConnection.Open()

                Using scCommand As New SqlCommand(strSQL, scConnection)

                    ' The parameters are matched to the statement by name, so the order in which
                    ' they are added does not affect the result.
                    scCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

                    ' strName is assigned without the Nothing-to-DBNull mapping used for the
                    ' optional text columns. SqlClient treats a parameter whose Value is Nothing
                    ' as not supplied, so a Nothing name makes the statement fail and the failure
                    ' comes back as the wrapped ApplicationException.
                    scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

                    ' Optional strings follow one rule: Nothing becomes DBNull and is stored as
                    ' SQL NULL. An empty string is passed through as-is and is stored as an empty
                    ' string, not NULL.
                    If strDescription Is Nothing Then
                        scCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                    End If

                    scCommand.Parameters.Add("@SalesInvoiceTypeID", SqlDbType.Int).Value = intSalesInvoiceTypeID

                    ' SqlDbType.DateTime only accepts dates from the year 1753 onward, so a
                    ' default Date value such as Date.MinValue here causes a SqlException at
                    ' execution time.
                    scCommand.Parameters.Add("@InvoiceDate", SqlDbType.DateTime).Value = dtInvoiceDate

                    scCommand.Parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID

                    scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID

                    ' Nullable arguments follow one rule: without a value they are sent as DBNull
                    ' (SQL NULL). With a value they are boxed to the underlying type, so a billing
                    ' address ID of 42 is sent as the integer 42.
                    If Not intCustomerBillingAddressID.HasValue Then
                        scCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = intCustomerBillingAddressID
                    End If

                    If strCustomerReference Is Nothing Then
                        scCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = strCustomerReference
                    End If

                    If Not intOrderCategory.HasValue Then
                        scCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = intOrderCategory
                    End If

                    If Not intCurrencyID.HasValue Then
                        scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                    End If

                    If Not dtExchangeRateDate.HasValue Then
                        scCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = dtExchangeRateDate
                    End If

                    ' SqlDbType.Float is SQL Server's 8-byte float, which matches the Double
                    ' range, so the exchange rate is passed without any loss of precision.
                    If Not dblExchangeRate.HasValue Then
                        scCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = dblExchangeRate
                    End If

                    If Not intPaymentTermsID.HasValue Then
                        scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                    End If

                    If Not dtPaymentDueBy.HasValue Then
                        scCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = dtPaymentDueBy
                    End If

                    If Not intTaxCodeID.HasValue Then
                        scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    End If

                    If Not intContractID.HasValue Then
                        scCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                    End If

                    If strNotes Is Nothing Then
                        scCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                    End If

                    ' The Boolean maps to a bit column: True is stored as 1 and False as 0.
                    ' Exported has no NULL option because the argument is not Nullable.
                    scCommand.Parameters.Add("@Exported", SqlDbType.Bit).Value = blnExported

                    If strExportedBy Is Nothing Then
                        scCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = strExportedBy
                    End If

                    If Not dtExportedOn.HasValue Then
                        scCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = dtExportedOn
                    End If

                    If strCreatedBy Is Nothing Then
                        scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                    End If

                    If Not dtCreatedOn.HasValue Then
                        scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                    End If

                    If strUpdatedBy Is Nothing Then
                        scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                    End If

                    If Not dtUpdatedOn.HasValue Then
                        scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                    End If

                    ' Version is stored exactly as passed. Nothing here increments it or compares
                    ' it with the stored value.
                    scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

                    scCommand.Parameters.Add("@PaymentReceived", SqlDbType.Bit).Value = blnPaymentReceived

                    If strPaymentReceivedBy Is Nothing Then
                        scCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = strPaymentReceivedBy
                    End If

                    If Not dtPaymentReceivedOn.HasValue Then
                        scCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = dtPaymentReceivedOn
                    End If

                    'Execute query
                    scCommand.ExecuteNonQuery()

                End Using

                ' Close runs only on the success path. If an exception is thrown, leaving the
                ' Using block still disposes the connection, which also closes it.
                scConnection.Close()

            End Using

        Catch ex As ThreadAbortException

            ' ThreadAbortException is caught first and rethrown with its original type and stack.
            ' Without this, the general handler below would wrap it in an ApplicationException.
            Throw

        Catch ex As Exception

            ' The wrapper message is the fixed prefix followed by the original message, for
            ' example "clsDbSMSalesInvoice.Update: Error updating record in table "SalesInvoice":
            ' Timeout expired". The original exception is kept as InnerException.
            Throw New ApplicationException("clsDbSMSalesInvoice.Update: Error updating record in table ""SalesInvoice"": " & ex.Message, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Update record in table [SalesInvoice]
    ''' </summary>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <param name="aspParams">list of SqlParameter objects. Parameter name must
    ''' exactly match the name of corresponding db table column.</param>
    ''' -----------------------------------------------------------------------------
    ''' <remarks>
    ''' Generic function to update records in [SalesInvoice] table.
    ''' 
    ''' Usage example:
    '''     Dim spCurProductID As New SqlParameter("@CurProductID", intCurProductID)
    '''     clsDbSMSalesInvoice.Update(intSalesInvoiceID, spCurProductID)
    ''' 
    ''' </remarks>
    Friend Shared Sub Update(ByVal intSalesInvoiceID As Integer, ByVal ParamArray aspParams() As SqlParameter)

        ' The list collects one "[Column] = @Column" fragment per supplied parameter, to be joined
        ' into the SET clause below.
        Dim lstrFields As New List(Of String)

        Try

            'Build update fields
            For Each sp As SqlParameter In aspParams
                ' Names are checked before any database work. The ApplicationException thrown here
                ' is caught by the general Catch below and wrapped again. A parameter named
                ' "Notes" therefore surfaces as "clsDbSMSalesInvoice.Update: Error updating record
                ' in table "SalesInvoice": Parameter name missing leading '@'. Parameter: Notes".
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                End If
                ' The column name is the parameter name with its leading '@' removed. For example,
                ' parameters @Notes and @Exported produce "UPDATE [SalesInvoice] SET [Notes] =
                ' @Notes, [Exported] = @Exported WHERE [SalesInvoiceID] = @SalesInvoiceID". This
                ' only works if each parameter name, without the '@', is the exact name of a
                ' SalesInvoice column.
                lstrFields.Add("[" & sp.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & sp.ParameterName)
            Next

            'Build string.
            Dim strSQL As String = "UPDATE [SalesInvoice] " & _
             "SET " & String.Join(", ", lstrFields.ToArray) & _
             " WHERE [SalesInvoiceID] = @SalesInvoiceID"

            ' With no parameters supplied, the statement becomes "SET  WHERE ...", which SQL
            ' Server rejects. The call then fails with the wrapped ApplicationException and no row
            ' is changed.
            Using scConnection As New SqlConnection(g_strConnectionStringBrivoRix)

                scConnection.Open()

                Using scCommand As New SqlCommand(strSQL, scConnection)

                    ' This method always supplies @SalesInvoiceID itself. A caller that also
                    ' passes a parameter with that name adds a second parameter with the same name
                    ' and a "[SalesInvoiceID] = @SalesInvoiceID" fragment, and the execution
                    ' fails.
                    scCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

                    ' The caller's SqlParameter objects are added as they are, so their SqlDbType,
                    ' size and Value come from the caller. A Value of Nothing, rather than
                    ' DBNull.Value, counts as a missing parameter and causes the execution to
                    ' fail.
                    scCommand.Parameters.AddRange(aspParams)

                    'Execute query
                    scCommand.ExecuteNonQuery()

                End Using

                ' As in the full-row overload, this Close covers only the success path; disposal
                ' handles the exception path.
                scConnection.Close()

            End Using

        Catch ex As ThreadAbortException

            ' ThreadAbortException keeps its own type and stack instead of being wrapped by the
            ' handler below.
            Throw

        Catch ex As Exception

            ' The same message format is used as in the other overloads, so the message alone does
            ' not show which overload failed; the inner exception and stack trace do.
            Throw New ApplicationException("clsDbSMSalesInvoice.Update: Error updating record in table ""SalesInvoice"": " & ex.Message, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Update records in table [SalesInvoice]
    ''' </summary>
    ''' <param name="scConnection">SqlConnection</param>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <param name="strName"></param>
    ''' <param name="strDescription"></param>
    ''' <param name="intSalesInvoiceTypeID"></param>
    ''' <param name="dtInvoiceDate"></param>
    ''' <param name="intStatusID"></param>
    ''' <param name="intCustomerID"></param>
    ''' <param name="intCustomerBillingAddressID"></param>
    ''' <param name="strCustomerReference"></param>
    ''' <param name="intOrderCategory"></param>
    ''' <param name="intCurrencyID"></param>
    ''' <param name="dtExchangeRateDate"></param>
    ''' <param name="dblExchangeRate"></param>
    ''' <param name="intPaymentTermsID"></param>
    ''' <param name="dtPaymentDueBy"></param>
    ''' <param name="intTaxCodeID"></param>
    ''' <param name="intContractID"></param>
    ''' <param name="strNotes"></param>
    ''' <param name="blnExported"></param>
    ''' <param name="strExportedBy"></param>
    ''' <param name="dtExportedOn"></param>
    ''' <param name="strCreatedBy"></param>
    ''' <param name="dtCreatedOn"></param>
    ''' <param name="strUpdatedBy"></param>
    ''' <param name="dtUpdatedOn"></param>
    ''' <param name="intVersion"></param>
    ''' <param name="blnPaymentReceived"></param>
    ''' <param name="strPaymentReceivedBy"></param>
    ''' <param name="dtPaymentReceivedOn"></param>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceID As Integer, ByVal strName As String, ByVal strDescription As String, ByVal intSalesInvoiceTypeID As Integer, ByVal dtInvoiceDate As Date, ByVal intStatusID As Integer, ByVal intCustomerID As Integer, ByVal intCustomerBillingAddressID As Nullable(Of Integer), ByVal strCustomerReference As String, ByVal intOrderCategory As Nullable(Of Integer), ByVal intCurrencyID As Nullable(Of Integer), ByVal dtExchangeRateDate As Nullable(Of Date), ByVal dblExchangeRate As Nullable(Of Double), ByVal intPaymentTermsID As Nullable(Of Integer), ByVal dtPaymentDueBy As Nullable(Of Date), ByVal intTaxCodeID As Nullable(Of Integer), ByVal intContractID As Nullable(Of Integer), ByVal strNotes As String, ByVal blnExported As Boolean, ByVal strExportedBy As String, ByVal dtExportedOn As Nullable(Of Date), ByVal strCreatedBy As String, ByVal dtCreatedOn As Nullable(Of Date), ByVal strUpdatedBy As String, ByVal dtUpdatedOn As Nullable(Of Date), ByVal intVersion As Integer, ByVal blnPaymentReceived As Boolean, ByVal strPaymentReceivedBy As String, ByVal dtPaymentReceivedOn As Nullable(Of Date))

        ' The caller owns scConnection. It must already be open, and this method neither opens,
        ' closes nor disposes it. This lets several updates run on one connection that the caller
        ' manages.
        Try

            ' This is the same full-row statement as the first overload, with the same effects:
            ' every column is overwritten, the row is matched only by SalesInvoiceID, and no error
            ' is raised when no row matches.
            Dim strSQL As String = "UPDATE [SalesInvoice] " & _
             "SET [Name] = @Name, " & _
             "[Description] = @Description, " & _
             "[SalesInvoiceTypeID] = @SalesInvoiceTypeID, " & _
             "[InvoiceDate] = @InvoiceDate, " & _
             "[StatusID] = @StatusID, " & _
             "[CustomerID] = @CustomerID, " & _
             "[CustomerBillingAddressID] = @CustomerBillingAddressID, " & _
             "[CustomerReference] = @CustomerReference, " & _
             "[OrderCategory] = @OrderCategory, " & _
             "[CurrencyID] = @CurrencyID, " & _
             "[ExchangeRateDate] = @ExchangeRateDate, " & _
             "[ExchangeRate] = @ExchangeRate, " & _
             "[PaymentTermsID] = @PaymentTermsID, " & _
             "[PaymentDueBy] = @PaymentDueBy, " & _
             "[TaxCodeID] = @TaxCodeID, " & _
             "[ContractID] = @ContractID, " & _
             "[Notes] = @Notes, " & _
             "[Exported] = @Exported, " & _
             "[ExportedBy] = @ExportedBy, " & _
             "[ExportedOn] = @ExportedOn, " & _
             "[CreatedBy] = @CreatedBy, " & _
             "[CreatedOn] = @CreatedOn, " & _
             "[UpdatedBy] = @UpdatedBy, " & _
             "[UpdatedOn] = @UpdatedOn, " & _
             "[Version] = @Version, " & _
             "[PaymentReceived] = @PaymentReceived, " & _
             "[PaymentReceivedBy] = @PaymentReceivedBy, " & _
             "[PaymentReceivedOn] = @PaymentReceivedOn " & _
             "WHERE [SalesInvoiceID] = @SalesInvoiceID"

            ' The command's Transaction property is never set. If the caller has an uncommitted
            ' SqlTransaction open on this connection, SqlClient refuses to execute the command and
            ' throws an InvalidOperationException, which is then wrapped.
            Using scCommand As New SqlCommand(strSQL, scConnection)

                scCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

                ' Name has the same requirement as in the first overload: Nothing is not mapped to
                ' DBNull, so a name must be supplied or the statement fails.
                scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

                If strDescription Is Nothing Then
                    scCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                End If

                scCommand.Parameters.Add("@SalesInvoiceTypeID", SqlDbType.Int).Value = intSalesInvoiceTypeID

                scCommand.Parameters.Add("@InvoiceDate", SqlDbType.DateTime).Value = dtInvoiceDate

                scCommand.Parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID

                scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID

                ' Passing Nothing for a Nullable(Of Integer) argument gives it no value, so the
                ' column is set to NULL rather than left unchanged. The full-row overloads cannot
                ' skip a column.
                If Not intCustomerBillingAddressID.HasValue Then
                    scCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = intCustomerBillingAddressID
                End If

                If strCustomerReference Is Nothing Then
                    scCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = strCustomerReference
                End If

                If Not intOrderCategory.HasValue Then
                    scCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = intOrderCategory
                End If

                If Not intCurrencyID.HasValue Then
                    scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                End If

                If Not dtExchangeRateDate.HasValue Then
                    scCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = dtExchangeRateDate
                End If

                If Not dblExchangeRate.HasValue Then
                    scCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = dblExchangeRate
                End If

                If Not intPaymentTermsID.HasValue Then
                    scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                End If

                If Not dtPaymentDueBy.HasValue Then
                    scCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = dtPaymentDueBy
                End If

                If Not intTaxCodeID.HasValue Then
                    scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                End If

                If Not intContractID.HasValue Then
                    scCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                End If

                If strNotes Is Nothing Then
                    scCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                End If

                ' Exported and PaymentReceived are plain Booleans, so these bit columns are always
                ' written as 0 or 1, never as NULL.
                scCommand.Parameters.Add("@Exported", SqlDbType.Bit).Value = blnExported

                If strExportedBy Is Nothing Then
                    scCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = strExportedBy
                End If

                If Not dtExportedOn.HasValue Then
                    scCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = dtExportedOn
                End If

                If strCreatedBy Is Nothing Then
                    scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                End If

                If Not dtCreatedOn.HasValue Then
                    scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                End If

                If strUpdatedBy Is Nothing Then
                    scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                End If

                If Not dtUpdatedOn.HasValue Then
                    scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                End If

                ' As in the first overload, Version is written from the argument and is not part
                ' of the WHERE clause.
                scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

                scCommand.Parameters.Add("@PaymentReceived", SqlDbType.Bit).Value = blnPaymentReceived

                If strPaymentReceivedBy Is Nothing Then
                    scCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = strPaymentReceivedBy
                End If

                If Not dtPaymentReceivedOn.HasValue Then
                    scCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = dtPaymentReceivedOn
                End If

                'Execute query
                scCommand.ExecuteNonQuery()

            End Using

        Catch ex As ThreadAbortException

            ' ThreadAbortException is rethrown unwrapped, as in the other overloads.
            Throw

        Catch ex As Exception

            ' Any other failure, including a closed or broken caller connection, is reported as
            ' the wrapped ApplicationException. The caller's connection is left in whatever state
            ' that failure produced.
            Throw New ApplicationException("clsDbSMSalesInvoice.Update: Error updating record in table ""SalesInvoice"": " & ex.Message, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Update record in table [SalesInvoice]
    ''' </summary>
    ''' <param name="scConnection">SqlConnection</param>
    ''' <param name="intSalesInvoiceID"></param>
    ''' <param name="aspParams">list of SqlParameter objects. Parameter name must
    ''' exactly match the name of corresponding db table column.</param>
    ''' -----------------------------------------------------------------------------
    ''' <remarks>
    ''' Generic function to update records in [SalesInvoice] table. 
    ''' 
    ''' Usage example:
    '''     Dim spCurProductID As New SqlParameter("@CurProductID", intCurProductID)
    '''     clsDbSMSalesInvoice.Update(scConnection, intSalesInvoiceID, spCurProductID)
    ''' 
    ''' </remarks>
    Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal intSalesInvoiceID As Integer, ByVal ParamArray aspParams() As SqlParameter)

        ' The SET fragments are built in the same way as in the self-connecting generic overload.
        Dim lstrFields As New List(Of String)

        Try

            'Build update fields
            For Each sp As SqlParameter In aspParams
                ' A name without a leading '@' is rejected before the command is created. The
                ' error is then wrapped by the Catch below, so the caller sees the wrapper prefix
                ' in front of this message.
                If Not sp.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
                End If
                ' The fragment pairs the column whose name is the parameter name without '@' with
                ' the parameter itself. For example, "@PaymentReceived" gives "[PaymentReceived] =
                ' @PaymentReceived".
                lstrFields.Add("[" & sp.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & sp.ParameterName)
            Next

            'Build string.
            Dim strSQL As String = "UPDATE [SalesInvoice] " & _
             "SET " & String.Join(", ", lstrFields.ToArray) & _
             " WHERE [SalesInvoiceID] = @SalesInvoiceID"

            ' The command runs on the caller's open connection and, as in the other connection
            ' overload, outside any transaction the caller may hold.
            Using scCommand As New SqlCommand(strSQL, scConnection)

                ' The row key is added here, so callers must leave @SalesInvoiceID out of
                ' aspParams.
                scCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

                ' Supplied parameters keep the caller's types and values. A DBNull.Value sets the
                ' column to NULL, while Nothing makes the statement fail because the parameter
                ' counts as not supplied.
                scCommand.Parameters.AddRange(aspParams)

                'Execute query
                scCommand.ExecuteNonQuery()

            End Using

        Catch ex As ThreadAbortException

            ' The rethrow preserves the ThreadAbortException as is, instead of wrapping it.
            Throw

        Catch ex As Exception

            ' Validation errors, SQL errors and connection errors are all reported as one
            ' ApplicationException with the original kept as InnerException.
            Throw New ApplicationException("clsDbSMSalesInvoice.Update: Error updating record in table ""SalesInvoice"": " & ex.Message, ex)

        End Try

    End Sub

#End Region

End Class
