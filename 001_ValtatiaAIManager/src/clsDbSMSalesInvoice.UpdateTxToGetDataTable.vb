Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoice

#Region " clsDbSMSalesInvoice Methods "

#Region " Update "

	''' <summary>
	''' Updates a record in the "SalesInvoice" table.
	''' </summary>
	''' <param name="scConnection">A valid SqlClient.SqlConnection object.</param>
	''' <param name="stTransaction">A valid SqlClient.SqlTransaction object.</param>
	''' <param name="intSalesInvoiceID">A value to match with the "SalesInvoiceID" column. </param>
	''' <param name="strName">A value to match with the "Name" column. </param>
    ''' <param name="strDescription">A value to match with the "Description" column. </param>
    ''' <param name="intSalesInvoiceTypeID">A value to match with the "SalesInvoiceTypeID" column. </param>
    ''' <param name="dtInvoiceDate">A value to match with the "InvoiceDate" column. </param>
	''' <param name="intStatusID">A value to match with the "StatusID" column. </param>
	''' <param name="intCustomerID">A value to match with the "CustomerID" column. </param>
    ''' <param name="intCustomerBillingAddressID">A value to match with the "CustomerBillingAddressID" column. </param>
    ''' <param name="strCustomerReference">A value to match with the "CustomerReference" column. </param>
    ''' <param name="intOrderCategory">A value to match with the "OrderCategory" column. </param>
    ''' <param name="intCurrencyID">A value to match with the "CurrencyID" column. </param>
    ''' <param name="dtExchangeRateDate">A value to match with the "ExchangeRateDate" column. </param>
    ''' <param name="dblExchangeRate">A value to match with the "ExchangeRate" column. </param>
    ''' <param name="intPaymentTermsID">A value to match with the "PaymentTermsID" column. </param>
    ''' <param name="dtPaymentDueBy">A value to match with the "PaymentDueBy" column. </param>
	''' <param name="intTaxCodeID">A value to match with the "TaxCodeID" column. </param>
	''' <param name="intContractID">A value to match with the "ContractID" column. </param>
    ''' <param name="strNotes">A value to match with the "Notes" column. </param>
    ''' <param name="blnExported">A value to match with the "Exported" column. </param>
    ''' <param name="strExportedBy">A value to match with the "ExportedBy" column. </param>
    ''' <param name="dtExportedOn">A value to match with the "ExportedOn" column. </param>
    ''' <param name="blnPaymentReceived">A value to match with the "PaymentReceived" column. </param>
    ''' <param name="strPaymentReceivedBy">A value to match with the "PaymentReceivedBy" column. </param>
    ''' <param name="dtPaymentReceivedOn">A value to match with the "PaymentReceivedOn" column. </param>
	Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal intSalesInvoiceID As Integer, ByVal strName As String, ByVal strDescription As String, ByVal intSalesInvoiceTypeID As Integer, ByVal dtInvoiceDate As DateTime, ByVal intStatusID As Integer, ByVal intCustomerID As Integer, ByVal intCustomerBillingAddressID As Integer?, ByVal strCustomerReference As String, ByVal intOrderCategory As Integer?, ByVal intCurrencyID As Integer?, ByVal dtExchangeRateDate As Date?, ByVal dblExchangeRate As Double?, ByVal intPaymentTermsID As Integer?, ByVal dtPaymentDueBy As Date?, ByVal intTaxCodeID As Integer?, ByVal intContractID As Integer?, ByVal strNotes As String, ByVal blnExported As Boolean, ByVal strExportedBy As String, ByVal dtExportedOn As Date?, ByVal strCreatedBy As String, ByVal dtCreatedOn As Date?, ByVal strUpdatedBy As String, ByVal dtUpdatedOn As Date?, ByVal intVersion As Integer, ByVal blnPaymentReceived As Boolean, ByVal strPaymentReceivedBy As String, ByVal dtPaymentReceivedOn As Date?)
		Dim strSQL As String

		Try

            ' All 28 columns are overwritten, CreatedBy, CreatedOn and Version included, so
            ' callers must pass the stored values for any field they are not changing. The WHERE
            ' clause matches on SalesInvoiceID alone; Version is written but never compared.
            strSQL = "UPDATE [SalesInvoice] " & _
             "SET [Name] = @Name" & _
             ", [Description] = @Description" & _
             ", [SalesInvoiceTypeID] = @SalesInvoiceTypeID" & _
             ", [InvoiceDate] = @InvoiceDate" & _
             ", [StatusID] = @StatusID" & _
             ", [CustomerID] = @CustomerID" & _
             ", [CustomerBillingAddressID] = @CustomerBillingAddressID" & _
             ", [CustomerReference] = @CustomerReference" & _
             ", [OrderCategory] = @OrderCategory" & _
             ", [CurrencyID] = @CurrencyID" & _
             ", [ExchangeRateDate] = @ExchangeRateDate" & _
             ", [ExchangeRate] = @ExchangeRate" & _
             ", [PaymentTermsID] = @PaymentTermsID" & _
             ", [PaymentDueBy] = @PaymentDueBy" & _
             ", [TaxCodeID] = @TaxCodeID" & _
             ", [ContractID] = @ContractID" & _
             ", [Notes] = @Notes" & _
             ", [Exported] = @Exported" & _
             ", [ExportedBy] = @ExportedBy" & _
             ", [ExportedOn] = @ExportedOn" & _
             ", [CreatedBy] = @CreatedBy" & _
             ", [CreatedOn] = @CreatedOn" & _
             ", [UpdatedBy] = @UpdatedBy" & _
             ", [UpdatedOn] = @UpdatedOn" & _
             ", [Version] = @Version" & _
             ", [PaymentReceived] = @PaymentReceived" & _
             ", [PaymentReceivedBy] = @PaymentReceivedBy" & _
             ", [PaymentReceivedOn] = @PaymentReceivedOn" & _
             " WHERE [SalesInvoiceID] = @SalesInvoiceID"

			' The command runs on the caller's connection and transaction, which must already be
			' open. This method never commits or rolls back, so the write is undone if the caller
			' rolls back.
			Using cmCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                cmCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID
                ' Name has no DBNull branch, unlike the optional text fields. If the value is
                ' Nothing, the parameter counts as not supplied and SqlClient rejects the command,
                ' so callers must always give a name.
                cmCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
				' For every optional field, Nothing becomes a database NULL. An empty string is
				' stored as an empty string, not as NULL.
				If (strDescription Is Nothing) Then
                    cmCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DBNull.Value
				Else
                    cmCommand.Parameters.Add("@Description", SqlDbType.NVarChar).Value = strDescription
				End If
                cmCommand.Parameters.Add("@SalesInvoiceTypeID", SqlDbType.Int).Value = intSalesInvoiceTypeID
                ' SqlDbType.DateTime only holds 1753-01-01 through 9999-12-31. An unset Date
                ' (DateTime.MinValue) fails with a SqlDateTime overflow, and every date parameter
                ' below has the same range.
                cmCommand.Parameters.Add("@InvoiceDate", SqlDbType.DateTime).Value = dtInvoiceDate
                cmCommand.Parameters.Add("@StatusID", SqlDbType.Int).Value = intStatusID
                cmCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
                If (intCustomerBillingAddressID Is Nothing) Then
                    cmCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@CustomerBillingAddressID", SqlDbType.Int).Value = intCustomerBillingAddressID
                End If
                If (strCustomerReference Is Nothing) Then
                    cmCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@CustomerReference", SqlDbType.NVarChar).Value = strCustomerReference
                End If
                If (intOrderCategory Is Nothing) Then
                    cmCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@OrderCategory", SqlDbType.Int).Value = intOrderCategory
                End If
                If (intCurrencyID Is Nothing) Then
                    cmCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                End If
                If (dtExchangeRateDate Is Nothing) Then
                    cmCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@ExchangeRateDate", SqlDbType.DateTime).Value = dtExchangeRateDate
                End If
                If (dblExchangeRate Is Nothing) Then
                    cmCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@ExchangeRate", SqlDbType.Float).Value = dblExchangeRate
                End If
                If (intPaymentTermsID Is Nothing) Then
                    cmCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                End If
                If (dtPaymentDueBy Is Nothing) Then
                    cmCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@PaymentDueBy", SqlDbType.DateTime).Value = dtPaymentDueBy
                End If
                If (intTaxCodeID Is Nothing) Then
                    cmCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                End If
                If (intContractID Is Nothing) Then
                    cmCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@ContractID", SqlDbType.Int).Value = intContractID
                End If
                If (strNotes Is Nothing) Then
                    cmCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = strNotes
                End If
                cmCommand.Parameters.Add("@Exported", SqlDbType.Bit).Value = blnExported
                If (strExportedBy Is Nothing) Then
                    cmCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@ExportedBy", SqlDbType.NVarChar).Value = strExportedBy
                End If
                If (dtExportedOn Is Nothing) Then
                    cmCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@ExportedOn", SqlDbType.DateTime).Value = dtExportedOn
                End If
                If (strCreatedBy Is Nothing) Then
                    cmCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                End If
                If (dtCreatedOn Is Nothing) Then
                    cmCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                End If
                If (strUpdatedBy Is Nothing) Then
                    cmCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                End If
                If (dtUpdatedOn Is Nothing) Then
                    cmCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                End If
                cmCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                cmCommand.Parameters.Add("@PaymentReceived", SqlDbType.Bit).Value = blnPaymentReceived
                If (strPaymentReceivedBy Is Nothing) Then
                    cmCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@PaymentReceivedBy", SqlDbType.NVarChar).Value = strPaymentReceivedBy
                End If
                If (dtPaymentReceivedOn Is Nothing) Then
                    cmCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmCommand.Parameters.Add("@PaymentReceivedOn", SqlDbType.DateTime).Value = dtPaymentReceivedOn
                End If

                ' The count of affected rows is discarded, so an ID that matches no record
                ' finishes without error and nothing is written.
                cmCommand.ExecuteNonQuery()

            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' A thread abort is passed on unchanged so it is not reported as a data error. Every
            ' other exception is wrapped with the method name, and the original is kept as
            ' InnerException.
            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.Update: Error updating record in table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

		End Sub

	''' <summary>
	''' Updates one or more records in the "SalesInvoice" table, using "SalesInvoiceID" as the key field/s.
	''' </summary>
	''' <param name="scConnection">A valid SqlClient.SqlConnection object.</param>
	''' <param name="stTransaction">A valid SqlClient.SqlTransaction object.</param>
	''' <param name="intSalesInvoiceID">A value to match with the "SalesInvoiceID" column. </param>
	''' <param name="aspParams">An array of SqlClient.SqlParameter.</param>
	''' <remarks>The SqlParameter ParameterName property value should be the same as the table's column name but prefixed with "@"</remarks>
	Friend Shared Sub Update(ByVal scConnection As SqlClient.SqlConnection, ByVal stTransaction As SqlClient.SqlTransaction, ByVal intSalesInvoiceID As Integer, ByVal ParamArray aspParams() As SqlClient.SqlParameter)
		Dim strSetFields As List(Of String), strSQL As String

		strSetFields = New List(Of String)()

		Try

            For Each spParameter As SqlClient.SqlParameter In aspParams

                ' Every name is checked before any SQL is built, so one bad name stops the whole
                ' update and nothing is written.
                If Not (spParameter.ParameterName.StartsWith("@")) Then Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)

                ' Each parameter name gives both the column and the placeholder: "@Name" becomes
                ' "[Name] = @Name". With no parameters the SET list is empty, the statement fails
                ' at the server, and the error comes back as the wrapped ApplicationException.
                strSetFields.Add("[" & spParameter.ParameterName.TrimStart("@"c) & "] = " & spParameter.ParameterName)

            Next

			strSQL = "UPDATE [SalesInvoice] SET " & String.Join(", ", strSetFields.ToArray()) & " WHERE [SalesInvoiceID] = @SalesInvoiceID"

			Using cmCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

                ' @SalesInvoiceID is added here for the WHERE clause only, so aspParams should not
                ' also carry a parameter of that name.
                cmCommand.Parameters.Add("@SalesInvoiceID", SqlDbType.Int).Value = intSalesInvoiceID

				' A SqlParameter can belong to only one command's collection. The objects passed
				' in are now tied to this command and cannot be reused in a later call, so build
				' new ones each time.
				cmCommand.Parameters.AddRange(aspParams)

				cmCommand.ExecuteNonQuery()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.Update: Error updating record in table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

	End Sub

#End Region

#Region " Fill DataRow "

	''' <summary>
	''' Retrieves a single record from the "SalesInvoice" table.
	''' </summary>
	''' <returns>A filled DataRow, or Nothing if no record was found.</returns>
	Friend Shared Function GetDataRow() As clsDrSMSalesInvoice

		Dim drSMSalesInvoice As clsDrSMSalesInvoice = Nothing

		Dim strSQL As String

		Try

            ' There is no WHERE or ORDER BY, so every row is read just to return whichever one the
            ' server sends first.
            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice]"

			' Reads open their own connection from g_strConnectionStringBrivoRix. They run outside
			' any transaction the caller holds open on another connection.
			Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

				Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

					Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

						Using dtSMSalesInvoice As New clsDtSMSalesInvoice()

							daDataAdapter.Fill(dtSMSalesInvoice)

							' The cast works only if clsDtSMSalesInvoice creates
							' clsDrSMSalesInvoice rows. When nothing is found, Nothing is
							' returned.
							If (dtSMSalesInvoice.Rows.Count > 0) Then drSMSalesInvoice = CType(dtSMSalesInvoice.Rows(0), clsDrSMSalesInvoice)

						End Using

					End Using

				End Using

				cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

		Return drSMSalesInvoice

	End Function

	''' <summary>
	''' Retrieves a single record from the "SalesInvoice" table, using the specified filters.
	''' </summary>
	''' <param name="aspParams">An array of SqlClient.SqlParameters which is used to filter the records returned.</param>
	''' <returns>A filled DataRow, or Nothing if no record was found.</returns>
	''' <remarks>The SqlParameter ParameterName property value should be the same as the table's column name but prefixed with "@"</remarks>
	Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrSMSalesInvoice

		Dim drSMSalesInvoice As clsDrSMSalesInvoice = Nothing

		Dim lstFilterFields As New List(Of String)(), strSQL As String

		Try

            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice]"

			For Each spParameter As SqlClient.SqlParameter In aspParams

                If Not (spParameter.ParameterName.StartsWith("@")) Then Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)

                ' Filters are combined with AND. A parameter whose Value is DBNull never matches,
                ' because "= NULL" is not true under the default ANSI_NULLS setting, so this
                ' cannot find NULL columns.
                lstFilterFields.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)

            Next

			' With no parameters there is no WHERE clause, and the first row of the whole table is
			' returned.
			If (lstFilterFields.Count > 0) Then

                strSQL &= (" WHERE " & Join(lstFilterFields.ToArray(), " AND "))

            End If

            Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

				Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

					' As in the partial Update, these parameter objects now belong to this command
					' and cannot be passed to another call.
					cmCommand.Parameters.AddRange(aspParams)

					Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

						Using dtSMSalesInvoice As New clsDtSMSalesInvoice()

							daDataAdapter.Fill(dtSMSalesInvoice)

							' If several rows match, only the first is returned. With no ORDER BY,
							' which row comes first is up to the server.
							If (dtSMSalesInvoice.Rows.Count > 0) Then drSMSalesInvoice = CType(dtSMSalesInvoice.Rows(0), clsDrSMSalesInvoice)

						End Using

					End Using

				End Using

				cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

		Return drSMSalesInvoice

	End Function

	''' <summary>
	''' Retrieves a single record from the "SalesInvoice" table, using the specified filters.
	''' </summary>
	''' <param name="aspParams">An array of SqlClient.SqlParameters which is used to filter the records returned. Strings will be searched for by using the LIKE operator.</param>
	''' <returns>A filled DataRow, or Nothing if no record was found.</returns>
	''' <remarks>The SqlParameter ParameterName property value should be the same as the table's column name but prefixed with "@"</remarks>
	Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDrSMSalesInvoice
		Dim drSMSalesInvoice As clsDrSMSalesInvoice = Nothing

		Dim lstFilterFields As New List(Of String)(), strSQL As String

		Try

            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice]"

			For Each spParameter As SqlClient.SqlParameter In aspParams

                If Not (spParameter.ParameterName.StartsWith("@")) Then Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)

                ' The test is on the runtime type of Value, not on SqlDbType. Only String values
                ' use LIKE, and the caller supplies any wildcards: "INV%" matches values starting
                ' with "INV". Without wildcards, characters such as _ and [ in the value still act
                ' as pattern characters.
                If (TypeOf spParameter.Value Is String) Then

                    lstFilterFields.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)

                Else

                    lstFilterFields.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)

                End If

            Next

			If (lstFilterFields.Count > 0) Then

                strSQL &= (" WHERE " & Join(lstFilterFields.ToArray(), " AND "))

            End If

			Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

				Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

					cmCommand.Parameters.AddRange(aspParams)

					Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

						Using dtSMSalesInvoice As New clsDtSMSalesInvoice()

							daDataAdapter.Fill(dtSMSalesInvoice)

							If (dtSMSalesInvoice.Rows.Count > 0) Then drSMSalesInvoice = CType(dtSMSalesInvoice.Rows(0), clsDrSMSalesInvoice)

						End Using

					End Using

				End Using

				cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

		Return drSMSalesInvoice

	End Function

	''' <summary>
	''' Retrieves a single record from the "SalesInvoice" table.
	''' </summary>
	''' <param name="intSalesInvoiceID">A value to match with the "SalesInvoiceID" column. </param>
	''' <returns>A filled DataRow, or Nothing if no record was found.</returns>
	Friend Shared Function GetDataRow(ByVal intSalesInvoiceID As Integer) As clsDrSMSalesInvoice

		Dim drSMSalesInvoice As clsDrSMSalesInvoice = Nothing

		Dim strSQL As String

		Try

            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice] " & _
             "WHERE [SalesInvoiceID] = @SalesInvoiceID"

			Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

				Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

					' AddWithValue takes its type from the Integer argument, which gives the same
					' Int parameter that Update declares explicitly.
					cmCommand.Parameters.AddWithValue("@SalesInvoiceID", intSalesInvoiceID)

					Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

						Using dtSMSalesInvoice As New clsDtSMSalesInvoice()

							daDataAdapter.Fill(dtSMSalesInvoice)

							If (dtSMSalesInvoice.Rows.Count > 0) Then drSMSalesInvoice = CType(dtSMSalesInvoice.Rows(0), clsDrSMSalesInvoice)

						End Using

					End Using

				End Using

				cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.GetDataRow: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

		Return drSMSalesInvoice

	End Function


#End Region

#Region " Fill DataTable "

	''' <summary>
	''' Retrieves all records in the "SalesInvoice" table.
	''' </summary>
	''' <returns>A filled DataTable.</returns>
	Friend Shared Function GetDataTable() As clsDtSMSalesInvoice

		Dim dtSMSalesInvoice As clsDtSMSalesInvoice

		Dim strSQL As String

		Try

            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice]"

			Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

                Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

                    Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

                        ' The table is created outside a Using because it is returned, so the
                        ' caller owns it and must dispose of it.
                        dtSMSalesInvoice = New clsDtSMSalesInvoice()

                        ' When the table has no rows, an empty table is returned, not Nothing.
                        daDataAdapter.Fill(dtSMSalesInvoice)

                    End Using

                End Using

                cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

        Return dtSMSalesInvoice

    End Function

	''' <summary>
	''' Retrieves all records in the "SalesInvoice" table, sorted by the given sort expression.
	''' </summary>
    ''' <param name="strOrderBy">Expression that determines the sort.</param>
	''' <returns>A filled DataTable.</returns>
	Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDtSMSalesInvoice

		Dim dtSMSalesInvoice As clsDtSMSalesInvoice

		Dim strSQL As String

		Try

            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice] " & _
             "ORDER BY " & BuildOrderBy(strOrderBy)

			Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

                Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

                    Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

                        dtSMSalesInvoice = New clsDtSMSalesInvoice()

                        daDataAdapter.Fill(dtSMSalesInvoice)

                    End Using

                End Using

                cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

        Return dtSMSalesInvoice

    End Function

	''' <summary>
	''' Retrieves all records in the "SalesInvoice" table, using the specified filters.
	''' </summary>
	''' <param name="aspParams">An array of SqlClient.SqlParameters which is used to filter the records returned.</param>
	''' <returns>A filled DataTable.</returns>
	''' <remarks>The SqlParameter ParameterName property value should be the same as the table's column name but prefixed with "@"</remarks>
	Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlClient.SqlParameter) As clsDtSMSalesInvoice

		Dim dtSMSalesInvoice As clsDtSMSalesInvoice

		Dim lstFilterFields As List(Of String), strSQL As String

		Try

            lstFilterFields = New List(Of String)()

            strSQL = "SELECT [SalesInvoiceID], [Name], [Description], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerBillingAddressID], [CustomerReference], [OrderCategory], [CurrencyID], [ExchangeRateDate], [ExchangeRate], [PaymentTermsID], [PaymentDueBy], [TaxCodeID], [ContractID], [Notes], [Exported], [ExportedBy], [ExportedOn], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [Version], [PaymentReceived], [PaymentReceivedBy], [PaymentReceivedOn] " & _
             "FROM [SalesInvoice]"

			For Each spParameter As SqlClient.SqlParameter In aspParams

                If Not (spParameter.ParameterName.StartsWith("@")) Then Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)

                ' The filter rules match GetDataRow: terms are joined with AND, a DBNull value
                ' matches nothing, and with no parameters every row is returned.
                lstFilterFields.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)

            Next

			If (lstFilterFields.Count > 0) Then strSQL &= " WHERE " & Join(lstFilterFields.ToArray(), " AND ")

			Using cnConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)

				cnConnection.Open()

				Using cmCommand As New SqlClient.SqlCommand(strSQL, cnConnection)

					cmCommand.Parameters.AddRange(aspParams)

					Using daDataAdapter As New SqlClient.SqlDataAdapter(cmCommand)

						dtSMSalesInvoice = New clsDtSMSalesInvoice()

						' When no rows match, an empty table is returned, not Nothing.
						daDataAdapter.Fill(dtSMSalesInvoice)

                    End Using

                End Using

                cnConnection.Close()

			End Using

        Catch Exp As System.Threading.ThreadAbortException

            Throw

        Catch Exp As Exception

            Throw New System.ApplicationException("clsDbSMSalesInvoice.GetDataTable: Error retrieving data from table ""SalesInvoice"": " & Exp.Message, Exp)

        Finally

        End Try

		Return dtSMSalesInvoice

	End Function

#End Region

#End Region

End Class
