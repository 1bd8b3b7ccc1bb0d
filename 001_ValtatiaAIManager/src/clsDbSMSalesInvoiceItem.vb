Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " Public Methods "

    ''' <summary>
    ''' Insert a record to database table using given parameters
    ''' </summary>
    ''' <param name="intSalesInvoiceID">Parameter for column SalesInvoiceID of the table</param>
    ''' <param name="intSalesOrderItemID">Parameter for column SalesOrderItemID of the table</param>
    ''' <param name="intTransActionLineID">Parameter for column TransActionLineID of the table</param>
    ''' <param name="intLineTypeID">Parameter for column LineTypeID of the table</param>
    ''' <param name="strDescription">Parameter for column Description of the table</param>
    ''' <param name="intItemID">Parameter for column ItemID of the table</param>
    ''' <param name="dblLength">Parameter for column Length of the table</param>
    ''' <param name="dblWidth">Parameter for column Width of the table</param>
    ''' <param name="dblWeight">Parameter for column Weight of the table</param>
    ''' <param name="dblArea">Parameter for column Area of the table</param>
    ''' <param name="strCustomerPartNumber">Parameter for column CustomerPartNumber of the table</param>
    ''' <param name="dtDeliveryDate">Parameter for column DeliveryDate of the table</param>
    ''' <param name="intItemLocationID">Parameter for column ItemLocationID of the table</param>
    ''' <param name="intCostCodeID">Parameter for column CostCodeID of the table</param>
    ''' <param name="dblInvoicedQuantity">Parameter for column InvoicedQuantity of the table</param>
    ''' <param name="bytDeliveredInFull">Parameter for column DeliveredInFull of the table</param>
    ''' <param name="intUnitID">Parameter for column UnitID of the table</param>
    ''' <param name="dblOriginalUnitPrice">Parameter for column OriginalUnitPrice of the table</param>
    ''' <param name="dblUnitPrice">Parameter for column UnitPrice of the table</param>
    ''' <param name="dblDiscountPercent">Parameter for column DiscountPercent of the table</param>
    ''' <param name="dblOriginalDiscountValue">Parameter for column OriginalDiscountValue of the table</param>
    ''' <param name="dblDiscountValue">Parameter for column DiscountValue of the table</param>
    ''' <param name="intTaxCodeID">Parameter for column TaxCodeID of the table</param>
    ''' <param name="dblTaxPercent">Parameter for column TaxPercent of the table</param>
    ''' <param name="dblOriginalTaxValue">Parameter for column OriginalTaxValue of the table</param>
    ''' <param name="dblTaxValue">Parameter for column TaxValue of the table</param>
    ''' <param name="dblOriginalValue">Parameter for column OriginalValue of the table</param>
    ''' <param name="dblValue">Parameter for column Value of the table</param>
    ''' <param name="strNotes">Parameter for column Notes of the table</param>
    ''' <param name="intLineNumber">Parameter for column LineNumber of the table</param>
    ''' <param name="intContractID">Parameter for column ContractID of the table</param>
    ''' <param name="intContractInvoiceScheduleID">Parameter for column ContractInvoiceScheduleID of the table</param>
    ''' <param name="intContractMarkPhaseLotID">Parameter for column ContractMarkPhaseLotID of the table</param>
    ''' <param name="intMarkID">Parameter for column MarkID of the table</param>
    ''' <param name="intQSAnalysisCategoryID">Parameter for column QSAnalysisCategoryID of the table</param>
    ''' <returns>
    ''' Key value of the inserted record.
    ''' </returns>
    Friend Shared Function Insert( _
      ByVal intSalesInvoiceID As Integer, _
      ByVal intSalesOrderItemID As Nullable(Of Integer), _
      ByVal intTransActionLineID As Nullable(Of Integer), _
      ByVal intLineTypeID As Integer, _
      ByVal strDescription As String, _
      ByVal intItemID As Nullable(Of Integer), _
      ByVal dblLength As Double, _
      ByVal dblWidth As Double, _
      ByVal dblWeight As Double, _
      ByVal dblArea As Double, _
      ByVal strCustomerPartNumber As String, _
      ByVal dtDeliveryDate As Nullable(Of DateTime), _
      ByVal intItemLocationID As Nullable(Of Integer), _
      ByVal intCostCodeID As Integer, _
      ByVal dblInvoicedQuantity As Double, _
      ByVal bytDeliveredInFull As Byte, _
      ByVal intUnitID As Integer, _
      ByVal dblOriginalUnitPrice As Double, _
      ByVal dblUnitPrice As Double, _
      ByVal dblDiscountPercent As Nullable(Of Double), _
      ByVal dblOriginalDiscountValue As Double, _
      ByVal dblDiscountValue As Double, _
      ByVal intTaxCodeID As Nullable(Of Integer), _
      ByVal dblTaxPercent As Double, _
      ByVal dblOriginalTaxValue As Double, _
      ByVal dblTaxValue As Double, _
      ByVal dblOriginalValue As Double, _
      ByVal dblValue As Double, _
      ByVal strNotes As String, _
      ByVal intLineNumber As Nullable(Of Integer), _
      ByVal intContractID As Nullable(Of Integer), _
      ByVal intContractInvoiceScheduleID As Nullable(Of Integer), _
      ByVal intContractMarkPhaseLotID As Nullable(Of Integer), _
      ByVal intMarkID As Nullable(Of Integer), _
      ByVal intQSAnalysisCategoryID As Nullable(Of Integer) _
    ) As Integer

        ' Returns the key the database chose for the new row. The line is written with one
        ' connection, and the key is read back over that same connection before it closes.
        Dim intNewID As Integer   ' New ID
        Try
            ' Every column except the key is listed. The key column is left for the database to
            ' fill in.
            Dim strSQL As String     ' SQL statement
            strSQL = "INSERT INTO [SalesInvoiceItem] " & _
              "([SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID]) " & _
              "VALUES " & _
              "(@SalesInvoiceID, @SalesOrderItemID, @TransActionLineID, @LineTypeID, @Description, @ItemID, @Length, @Width, @Weight, @Area, @CustomerPartNumber, @DeliveryDate, @ItemLocationID, @CostCodeID, @InvoicedQuantity, @DeliveredInFull, @UnitID, @OriginalUnitPrice, @UnitPrice, @DiscountPercent, @OriginalDiscountValue, @DiscountValue, @TaxCodeID, @TaxPercent, @OriginalTaxValue, @TaxValue, @OriginalValue, @Value, @Notes, @LineNumber, @ContractID, @ContractInvoiceScheduleID, @ContractMarkPhaseLotID, @MarkID, @QSAnalysisCategoryID)"

            ' Insert record
            Using cnDb As SqlClient.SqlConnection = New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                ' The connection stays open through both the insert and the key lookup below,
                ' because @@Identity is tied to the session that did the insert.
                cnDb.Open()
                Using cmDb As New SqlClient.SqlCommand(strSQL, cnDb)
                    ' Parameters are bound by name, so each name added here must match a
                    ' placeholder in strSQL exactly. A missing or misspelt one fails at execute.
                    cmDb.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
                    ' A Nullable with no value would box to Nothing, and SqlClient does not send
                    ' Nothing as SQL NULL. So DBNull.Value is assigned explicitly for every
                    ' optional column.
                    If intSalesOrderItemID.HasValue = False Then
                        cmDb.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        ' Only reached when HasValue is True, so the boxed value is the plain
                        ' Integer.
                        cmDb.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
                    End If
                    If intTransActionLineID.HasValue = False Then
                        cmDb.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
                    End If
                    ' Columns that take a plain Integer or Double are always written. A zero is
                    ' stored as 0, never as NULL.
                    cmDb.Parameters.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
                    ' Only Nothing becomes NULL. An empty string is stored as an empty string, not
                    ' as NULL.
                    If strDescription Is Nothing Then
                        cmDb.Parameters.Add("@Description", SqlDbType.NVarChar).Value = System.DBNull.Value
                    Else
                        ' No size is given for NVarChar, so SqlClient sizes the parameter from the
                        ' string. Any length limit comes from the column itself.
                        cmDb.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                    End If
                    If intItemID.HasValue = False Then
                        cmDb.Parameters.Add("@ItemID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ItemID", SqlDbType.Int).Value = intItemID
                    End If
                    ' SqlDbType.Float is the 8-byte SQL float, which matches a .NET Double.
                    cmDb.Parameters.Add("@Length", SqlDbType.Float).Value = dblLength
                    cmDb.Parameters.Add("@Width", SqlDbType.Float).Value = dblWidth
                    cmDb.Parameters.Add("@Weight", SqlDbType.Float).Value = dblWeight
                    cmDb.Parameters.Add("@Area", SqlDbType.Float).Value = dblArea
                    ' Same rule as Description: Nothing gives NULL, and an empty string is kept as
                    ' it is.
                    If strCustomerPartNumber Is Nothing Then
                        cmDb.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
                    End If
                    ' A missing date is stored as NULL. A given date must fit the SQL datetime
                    ' range. An earlier value such as DateTime.MinValue fails at execute and
                    ' surfaces as the ApplicationException below.
                    If dtDeliveryDate.HasValue = False Then
                        cmDb.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
                    End If
                    If intItemLocationID.HasValue = False Then
                        cmDb.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
                    End If
                    cmDb.Parameters.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
                    cmDb.Parameters.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
                    ' TinyInt matches Byte, so the value always fits in 0 to 255. No other meaning
                    ' is checked here.
                    cmDb.Parameters.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
                    cmDb.Parameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
                    cmDb.Parameters.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
                    cmDb.Parameters.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
                    ' DiscountPercent is the only nullable Double. The other discount, tax and
                    ' value amounts are always written, with 0 stored as 0.
                    If dblDiscountPercent.HasValue = False Then
                        cmDb.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
                    End If
                    cmDb.Parameters.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
                    cmDb.Parameters.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
                    If intTaxCodeID.HasValue = False Then
                        cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    End If
                    cmDb.Parameters.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
                    cmDb.Parameters.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
                    cmDb.Parameters.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
                    cmDb.Parameters.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
                    cmDb.Parameters.Add("@Value", SqlDbType.Float).Value = dblValue
                    ' Same rule as Description: Nothing gives NULL, and an empty string is kept as
                    ' it is.
                    If strNotes Is Nothing Then
                        cmDb.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                    End If
                    If intLineNumber.HasValue = False Then
                        cmDb.Parameters.Add("@LineNumber", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
                    End If
                    If intContractID.HasValue = False Then
                        cmDb.Parameters.Add("@ContractID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                    End If
                    If intContractInvoiceScheduleID.HasValue = False Then
                        cmDb.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
                    End If
                    If intContractMarkPhaseLotID.HasValue = False Then
                        cmDb.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
                    End If
                    If intMarkID.HasValue = False Then
                        cmDb.Parameters.Add("@MarkID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@MarkID", SqlDbType.Int).Value = intMarkID
                    End If
                    If intQSAnalysisCategoryID.HasValue = False Then
                        cmDb.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
                    End If

                    ' The insert must finish before the key is read. Any error here skips the key
                    ' lookup and lands in the general Catch.
                    cmDb.ExecuteNonQuery()
                End Using

                ' Get new ID
                Using cmDb As New SqlClient.SqlCommand("SELECT @@Identity", cnDb)
                    ' @@Identity comes back as a decimal, and CType turns it into an Integer. If
                    ' the value cannot be converted, the error is wrapped like any other failure
                    ' below.
                    intNewID = CType(cmDb.ExecuteScalar, Integer)
                End Using
                ' Dispose at End Using would also close the connection. The explicit Close only
                ' makes the end of the work visible.
                cnDb.Close()
            End Using
        Catch exThreadAbort As System.Threading.ThreadAbortException
            ' This Catch comes before the general one, so a thread abort passes on with its own
            ' type instead of being wrapped as ApplicationException. Reordering the two Catch
            ' blocks would break that.
            Throw
        Catch ex As Exception
            ' The original exception is kept as InnerException. Its message is appended after the
            ' method and table name, so callers still see the database's reason.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.Insert: Error inserting record to table ""SalesInvoiceItem"": " & ex.Message, ex)
        End Try

        ' Reached only when no exception was thrown, so intNewID always holds the key read back
        ' above.
        Return intNewID    ' Return new id

    End Function

    ''' <summary>
    ''' Insert a record to database table using given parameters
    ''' </summary>
    ''' <param name="intSalesInvoiceItemID">Parameter for column SalesInvoiceItemID of the table</param>
    ''' <param name="intSalesInvoiceID">Parameter for column SalesInvoiceID of the table</param>
    ''' <param name="intSalesOrderItemID">Parameter for column SalesOrderItemID of the table</param>
    ''' <param name="intTransActionLineID">Parameter for column TransActionLineID of the table</param>
    ''' <param name="intLineTypeID">Parameter for column LineTypeID of the table</param>
    ''' <param name="strDescription">Parameter for column Description of the table</param>
    ''' <param name="intItemID">Parameter for column ItemID of the table</param>
    ''' <param name="dblLength">Parameter for column Length of the table</param>
    ''' <param name="dblWidth">Parameter for column Width of the table</param>
    ''' <param name="dblWeight">Parameter for column Weight of the table</param>
    ''' <param name="dblArea">Parameter for column Area of the table</param>
    ''' <param name="strCustomerPartNumber">Parameter for column CustomerPartNumber of the table</param>
    ''' <param name="dtDeliveryDate">Parameter for column DeliveryDate of the table</param>
    ''' <param name="intItemLocationID">Parameter for column ItemLocationID of the table</param>
    ''' <param name="intCostCodeID">Parameter for column CostCodeID of the table</param>
    ''' <param name="dblInvoicedQuantity">Parameter for column InvoicedQuantity of the table</param>
    ''' <param name="bytDeliveredInFull">Parameter for column DeliveredInFull of the table</param>
    ''' <param name="intUnitID">Parameter for column UnitID of the table</param>
    ''' <param name="dblOriginalUnitPrice">Parameter for column OriginalUnitPrice of the table</param>
    ''' <param name="dblUnitPrice">Parameter for column UnitPrice of the table</param>
    ''' <param name="dblDiscountPercent">Parameter for column DiscountPercent of the table</param>
    ''' <param name="dblOriginalDiscountValue">Parameter for column OriginalDiscountValue of the table</param>
    ''' <param name="dblDiscountValue">Parameter for column DiscountValue of the table</param>
    ''' <param name="intTaxCodeID">Parameter for column TaxCodeID of the table</param>
    ''' <param name="dblTaxPercent">Parameter for column TaxPercent of the table</param>
    ''' <param name="dblOriginalTaxValue">Parameter for column OriginalTaxValue of the table</param>
    ''' <param name="dblTaxValue">Parameter for column TaxValue of the table</param>
    ''' <param name="dblOriginalValue">Parameter for column OriginalValue of the table</param>
    ''' <param name="dblValue">Parameter for column Value of the table</param>
    ''' <param name="strNotes">Parameter for column Notes of the table</param>
    ''' <param name="intLineNumber">Parameter for column LineNumber of the table</param>
    ''' <param name="intContractID">Parameter for column ContractID of the table</param>
    ''' <param name="intContractInvoiceScheduleID">Parameter for column ContractInvoiceScheduleID of the table</param>
    ''' <param name="intContractMarkPhaseLotID">Parameter for column ContractMarkPhaseLotID of the table</param>
    ''' <param name="intMarkID">Parameter for column MarkID of the table</param>
    ''' <param name="intQSAnalysisCategoryID">Parameter for column QSAnalysisCategoryID of the table</param>
    Friend Shared Sub Insert( _
      ByVal intSalesInvoiceItemID As Integer, _
      ByVal intSalesInvoiceID As Integer, _
      ByVal intSalesOrderItemID As Nullable(Of Integer), _
      ByVal intTransActionLineID As Nullable(Of Integer), _
      ByVal intLineTypeID As Integer, _
      ByVal strDescription As String, _
      ByVal intItemID As Nullable(Of Integer), _
      ByVal dblLength As Double, _
      ByVal dblWidth As Double, _
      ByVal dblWeight As Double, _
      ByVal dblArea As Double, _
      ByVal strCustomerPartNumber As String, _
      ByVal dtDeliveryDate As Nullable(Of DateTime), _
      ByVal intItemLocationID As Nullable(Of Integer), _
      ByVal intCostCodeID As Integer, _
      ByVal dblInvoicedQuantity As Double, _
      ByVal bytDeliveredInFull As Byte, _
      ByVal intUnitID As Integer, _
      ByVal dblOriginalUnitPrice As Double, _
      ByVal dblUnitPrice As Double, _
      ByVal dblDiscountPercent As Nullable(Of Double), _
      ByVal dblOriginalDiscountValue As Double, _
      ByVal dblDiscountValue As Double, _
      ByVal intTaxCodeID As Nullable(Of Integer), _
      ByVal dblTaxPercent As Double, _
      ByVal dblOriginalTaxValue As Double, _
      ByVal dblTaxValue As Double, _
      ByVal dblOriginalValue As Double, _
      ByVal dblValue As Double, _
      ByVal strNotes As String, _
      ByVal intLineNumber As Nullable(Of Integer), _
      ByVal intContractID As Nullable(Of Integer), _
      ByVal intContractInvoiceScheduleID As Nullable(Of Integer), _
      ByVal intContractMarkPhaseLotID As Nullable(Of Integer), _
      ByVal intMarkID As Nullable(Of Integer), _
      ByVal intQSAnalysisCategoryID As Nullable(Of Integer) _
    )

        ' Inserts a line with a key chosen by the caller. No key is read back, so nothing is
        ' returned. Nothing here checks whether the key is already in use. Whatever the database
        ' rejects comes back as ApplicationException.
        Try
            Dim strSQL As String     ' SQL statement
            ' Same statement as the other overload, with SalesInvoiceItemID added as the first
            ' column and placeholder, and identity insert switched on around it.
            strSQL = "SET IDENTITY_INSERT [SalesInvoiceItem] ON; " & _
              "INSERT INTO [SalesInvoiceItem] " & _
              "([SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID]) " & _
              "VALUES " & _
              "(@SalesInvoiceItemID, @SalesInvoiceID, @SalesOrderItemID, @TransActionLineID, @LineTypeID, @Description, @ItemID, @Length, @Width, @Weight, @Area, @CustomerPartNumber, @DeliveryDate, @ItemLocationID, @CostCodeID, @InvoicedQuantity, @DeliveredInFull, @UnitID, @OriginalUnitPrice, @UnitPrice, @DiscountPercent, @OriginalDiscountValue, @DiscountValue, @TaxCodeID, @TaxPercent, @OriginalTaxValue, @TaxValue, @OriginalValue, @Value, @Notes, @LineNumber, @ContractID, @ContractInvoiceScheduleID, @ContractMarkPhaseLotID, @MarkID, @QSAnalysisCategoryID); " & _
              "SET IDENTITY_INSERT [SalesInvoiceItem] OFF"

            ' Insert record
            Using cnDb As SqlClient.SqlConnection = New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                ' Only one command runs on this connection, since there is no key lookup
                ' afterwards.
                cnDb.Open()
                Using cmDb As New SqlClient.SqlCommand(strSQL, cnDb)
                    ' Bound as a plain Integer, so the caller's key is always sent and is never
                    ' NULL.
                    cmDb.Parameters.Add("@SalesInvoiceItemID", SqlDbType.Int).Value = intSalesInvoiceItemID
                    cmDb.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
                    ' As in the other overload, DBNull.Value is assigned explicitly, because a
                    ' Nullable with no value would box to Nothing and not be sent as SQL NULL.
                    If intSalesOrderItemID.HasValue = False Then
                        cmDb.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@SalesOrderItemID", SqlDbType.Int).Value = intSalesOrderItemID
                    End If
                    If intTransActionLineID.HasValue = False Then
                        cmDb.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@TransActionLineID", SqlDbType.Int).Value = intTransActionLineID
                    End If
                    ' Required columns take plain Integer or Double and are always written. A zero
                    ' is stored as 0.
                    cmDb.Parameters.Add("@LineTypeID", SqlDbType.Int).Value = intLineTypeID
                    ' Only Nothing becomes NULL. An empty string is stored as an empty string.
                    If strDescription Is Nothing Then
                        cmDb.Parameters.Add("@Description", SqlDbType.NVarChar).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
                    End If
                    If intItemID.HasValue = False Then
                        cmDb.Parameters.Add("@ItemID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ItemID", SqlDbType.Int).Value = intItemID
                    End If
                    cmDb.Parameters.Add("@Length", SqlDbType.Float).Value = dblLength
                    cmDb.Parameters.Add("@Width", SqlDbType.Float).Value = dblWidth
                    cmDb.Parameters.Add("@Weight", SqlDbType.Float).Value = dblWeight
                    cmDb.Parameters.Add("@Area", SqlDbType.Float).Value = dblArea
                    ' Same rule as Description: Nothing gives NULL, and an empty string is kept as
                    ' it is.
                    If strCustomerPartNumber Is Nothing Then
                        cmDb.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@CustomerPartNumber", SqlDbType.NVarChar).Value = strCustomerPartNumber
                    End If
                    ' A missing date is stored as NULL. A date outside the SQL datetime range
                    ' fails at execute and is wrapped below.
                    If dtDeliveryDate.HasValue = False Then
                        cmDb.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@DeliveryDate", SqlDbType.DateTime).Value = dtDeliveryDate
                    End If
                    If intItemLocationID.HasValue = False Then
                        cmDb.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ItemLocationID", SqlDbType.Int).Value = intItemLocationID
                    End If
                    cmDb.Parameters.Add("@CostCodeID", SqlDbType.Int).Value = intCostCodeID
                    cmDb.Parameters.Add("@InvoicedQuantity", SqlDbType.Float).Value = dblInvoicedQuantity
                    ' Byte to TinyInt, so the value always fits in 0 to 255.
                    cmDb.Parameters.Add("@DeliveredInFull", SqlDbType.TinyInt).Value = bytDeliveredInFull
                    cmDb.Parameters.Add("@UnitID", SqlDbType.Int).Value = intUnitID
                    cmDb.Parameters.Add("@OriginalUnitPrice", SqlDbType.Float).Value = dblOriginalUnitPrice
                    cmDb.Parameters.Add("@UnitPrice", SqlDbType.Float).Value = dblUnitPrice
                    ' The only nullable Double. The other amounts are always written.
                    If dblDiscountPercent.HasValue = False Then
                        cmDb.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@DiscountPercent", SqlDbType.Float).Value = dblDiscountPercent
                    End If
                    cmDb.Parameters.Add("@OriginalDiscountValue", SqlDbType.Float).Value = dblOriginalDiscountValue
                    cmDb.Parameters.Add("@DiscountValue", SqlDbType.Float).Value = dblDiscountValue
                    If intTaxCodeID.HasValue = False Then
                        cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    End If
                    cmDb.Parameters.Add("@TaxPercent", SqlDbType.Float).Value = dblTaxPercent
                    cmDb.Parameters.Add("@OriginalTaxValue", SqlDbType.Float).Value = dblOriginalTaxValue
                    cmDb.Parameters.Add("@TaxValue", SqlDbType.Float).Value = dblTaxValue
                    cmDb.Parameters.Add("@OriginalValue", SqlDbType.Float).Value = dblOriginalValue
                    cmDb.Parameters.Add("@Value", SqlDbType.Float).Value = dblValue
                    ' Same rule as Description: Nothing gives NULL, and an empty string is kept as
                    ' it is.
                    If strNotes Is Nothing Then
                        cmDb.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                    End If
                    If intLineNumber.HasValue = False Then
                        cmDb.Parameters.Add("@LineNumber", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@LineNumber", SqlDbType.Int).Value = intLineNumber
                    End If
                    If intContractID.HasValue = False Then
                        cmDb.Parameters.Add("@ContractID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                    End If
                    If intContractInvoiceScheduleID.HasValue = False Then
                        cmDb.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ContractInvoiceScheduleID", SqlDbType.Int).Value = intContractInvoiceScheduleID
                    End If
                    If intContractMarkPhaseLotID.HasValue = False Then
                        cmDb.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@ContractMarkPhaseLotID", SqlDbType.Int).Value = intContractMarkPhaseLotID
                    End If
                    If intMarkID.HasValue = False Then
                        cmDb.Parameters.Add("@MarkID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@MarkID", SqlDbType.Int).Value = intMarkID
                    End If
                    If intQSAnalysisCategoryID.HasValue = False Then
                        cmDb.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = System.DBNull.Value
                    Else
                        cmDb.Parameters.Add("@QSAnalysisCategoryID", SqlDbType.Int).Value = intQSAnalysisCategoryID
                    End If

                    ' Any failure, including one raised by the database on the key value, goes to
                    ' the general Catch below.
                    cmDb.ExecuteNonQuery()
                End Using
                ' Dispose at End Using would also close the connection.
                cnDb.Close()
            End Using
        Catch exThreadAbort As System.Threading.ThreadAbortException
            ' Comes before the general Catch, so a thread abort passes on unwrapped with its own
            ' type.
            Throw
        Catch ex As Exception
            ' Same message and InnerException as the other overload, so callers cannot tell from
            ' the text which overload failed.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.Insert: Error inserting record to table ""SalesInvoiceItem"": " & ex.Message, ex)
        End Try

    End Sub

#End Region

End Class
