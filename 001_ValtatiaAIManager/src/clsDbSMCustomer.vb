' Writes one row to the Customer table through four Insert overloads that differ on two points:
' whether they open their own connection from g_strConnectionStringBrivoRix or use an open
' connection the caller passes in, and whether the database assigns CustomerID or the caller
' supplies it. The forms that let the database assign the key run the INSERT and then SELECT
' @@Identity on the same connection, and return that value as an Integer. The explicit-key forms
' return nothing. Every overload binds the same sixteen data columns and turns Nothing into DBNull
' for each optional string and each empty Nullable. Each one wraps any failure except a thread
' abort in an ApplicationException that keeps the original as InnerException.
Partial Friend NotInheritable Class clsDbSMCustomer
#Region "Methods"
    ''' <summary>
    ''' Inserts record into table "Customer".
    ''' </summary>
    ''' <param name="strName">strName value.</param>
    ''' <param name="intCustomerTypeID">intCustomerTypeID value.</param>
    ''' <param name="dtUpdatedOn">dtUpdatedOn value.</param>
    ''' <param name="strUpdatedBy">strUpdatedBy value.</param>
    ''' <param name="dtCreatedOn">dtCreatedOn value.</param>
    ''' <param name="strCreatedBy">strCreatedBy value.</param>
    ''' <param name="intVersion">intVersion value.</param>
    ''' <param name="bytSystem">bytSystem value.</param>
    ''' <param name="strExternalReference">strExternalReference value.</param>
    ''' <param name="intCurrencyID">intCurrencyID value.</param>
    ''' <param name="intEDIFileFormat">intEDIFileFormat value.</param>
    ''' <param name="strEDIReference">strEDIReference value.</param>
    ''' <param name="strEDIEMail">strEDIEMail value.</param>
    ''' <param name="intTaxCodeID">intTaxCodeID value.</param>
    ''' <param name="intPaymentTermsID">intPaymentTermsID value.</param>
    ''' <param name="strEDISubjectHeaderSuffix">strEDISubjectHeaderSuffix value.</param>
    Friend Shared Function Insert(ByVal strName As String, _
                                  ByVal intCustomerTypeID As Nullable(Of Integer), _
                                  ByVal dtUpdatedOn As Nullable(Of Date), _
                                  ByVal strUpdatedBy As String, _
                                  ByVal dtCreatedOn As Nullable(Of Date), _
                                  ByVal strCreatedBy As String, _
                                  ByVal intVersion As Integer, _
                                  ByVal bytSystem As Nullable(Of Byte), _
                                  ByVal strExternalReference As String, _
                                  ByVal intCurrencyID As Integer, _
                                  ByVal intTaxCodeID As Nullable(Of Integer), _
                                  ByVal intPaymentTermsID As Nullable(Of Integer), _
                                  ByVal intEDIFileFormat As Nullable(Of Integer), _
                                  ByVal strEDIReference As String, _
                                  ByVal strEDIEMail As String, _
                                  ByVal strEDISubjectHeaderSuffix As String) As Integer

        ' This overload opens its own connection from g_strConnectionStringBrivoRix, inserts one
        ' Customer row and returns the database-assigned key. The connection exists only for this
        ' call, so nothing it does can join a caller's transaction.
        Try
            ' The column list and the VALUES list must stay in the same order, because SQL pairs
            ' them by position. The parameters below are matched by name, so the order of the Add
            ' calls does not matter. Adding a column needs a column name, a placeholder and a
            ' matching Add call; a placeholder with no Add is reported by SQL Server as an
            ' undeclared variable.
            Dim strSQLQuery As String = "INSERT INTO [Customer] ([Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]) VALUES (@Name, @CustomerTypeID, @UpdatedOn, @UpdatedBy, @CreatedOn, @CreatedBy, @Version, @System, @ExternalReference, @CurrencyID, @TaxCodeID, @PaymentTermsID, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix)"
            ' g_strConnectionStringBrivoRix is read when the connection is created, so a change to
            ' it takes effect on the next call. The Using block releases the connection on the
            ' error path as well as on success.
            Using scConn As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                ' A bad connection string or an unreachable server throws here, before any command
                ' runs. The outer catch reports it with the same insert message as a failed
                ' INSERT.
                scConn.Open()

                'set up and run command
                Using scCommand As New SqlClient.SqlCommand(strSQLQuery, scConn)
                    ' strName is bound without the null check the other strings get. A Nothing
                    ' value leaves the parameter Value unset rather than DBNull, and SqlClient
                    ' then treats the parameter as not supplied and the command fails. Callers
                    ' must pass a string, even an empty one. NVarChar with no Size lets SqlClient
                    ' size the parameter from the value's length.
                    scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                    ' Each nullable argument follows this pattern: an empty Nullable becomes
                    ' DBNull and the column stores NULL, otherwise the underlying value is sent.
                    ' For example, intCustomerTypeID = Nothing stores NULL, while
                    ' intCustomerTypeID = 3 sends the Int 3.
                    If Not intCustomerTypeID.HasValue Then scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
                    ' SqlDbType.DateTime accepts only dates from 1753 through 9999. A supplied
                    ' value such as Date.MinValue (year 1) is therefore rejected when the command
                    ' runs, not here, and reaches the caller as the wrapped ApplicationException.
                    If Not dtUpdatedOn.HasValue Then scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                    ' Nothing stores NULL, but an empty string is stored as an empty string, so
                    ' the two are not interchangeable for callers that test the column for NULL.
                    If strUpdatedBy Is Nothing Then scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                    If Not dtCreatedOn.HasValue Then scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                    If strCreatedBy Is Nothing Then scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                    ' intVersion is a plain Integer, so Version always receives a value and this
                    ' method cannot store NULL in it. A caller passing 0 stores 0.
                    scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                    ' TinyInt covers 0 to 255, which is exactly the range of Byte, so any supplied
                    ' bytSystem fits without conversion errors.
                    If Not bytSystem.HasValue Then scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value Else scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                    If strExternalReference Is Nothing Then scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                    ' Like intVersion, intCurrencyID is non-nullable, so every row written here
                    ' gets a CurrencyID. A caller that has no currency still sends a number, for
                    ' example 0, rather than NULL.
                    scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                    If Not intTaxCodeID.HasValue Then scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    If Not intPaymentTermsID.HasValue Then scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                    ' EDIFileFormat is sent as any Integer the caller gives; this method applies
                    ' no range or set of allowed values.
                    If Not intEDIFileFormat.HasValue Then scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                    If strEDIReference Is Nothing Then scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                    ' EDIEMail is sent as plain text with no format check here; only Nothing is
                    ' turned into NULL.
                    If strEDIEMail Is Nothing Then scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail

                    ' The null-to-DBNull rule is the same as in the single-line forms above, only
                    ' written as a block.
                    If strEDISubjectHeaderSuffix Is Nothing Then
                        scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                    End If

                    ' ExecuteNonQuery sends the INSERT. If the table rejects the row, it throws
                    ' here and the identity query below never runs, so no key is returned.
                    scCommand.ExecuteNonQuery()

                End Using

                'get inserted ID

                Using scCommand As New SqlClient.SqlCommand("SELECT @@Identity", scConn)
                    ' @@Identity gives the last identity value produced in this connection's
                    ' session, so it must run on scConn right after the INSERT. ExecuteScalar
                    ' returns it as a numeric value that CInt converts. A NULL result (no identity
                    ' produced) makes CInt throw, and a value above 2147483647 overflows; both
                    ' reach the caller as the wrapped ApplicationException. Assigning to Insert
                    ' sets the function's return value without leaving the block.
                    Insert = CInt(scCommand.ExecuteScalar)
                End Using

                ' Close releases the connection on the success path. The enclosing Using would
                ' dispose it anyway, and on an exception only that dispose runs.
                scConn.Close()
            End Using
        Catch ex As Threading.ThreadAbortException
            ' A thread abort is rethrown as itself rather than wrapped, so callers and the runtime
            ' see the abort. This catch must stay above the general Exception catch, which would
            ' otherwise take it first.
            Throw
        Catch ex As Exception
            ' Every other failure, including SqlException and the cast errors from reading the
            ' identity, is wrapped. The message names the method and table, then appends the
            ' original message, and the original stays available as InnerException for its error
            ' number and stack.
            Throw New ApplicationException("clsDbSMCustomer.Insert: Error inserting record to table ""Customer"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Inserts record into table "Customer" (with specified primary key value).
    ''' </summary>
    ''' <param name="intCustomerID">intCustomerID value.</param>
    ''' <param name="strName">strName value.</param>
    ''' <param name="intCustomerTypeID">intCustomerTypeID value.</param>
    ''' <param name="dtUpdatedOn">dtUpdatedOn value.</param>
    ''' <param name="strUpdatedBy">strUpdatedBy value.</param>
    ''' <param name="dtCreatedOn">dtCreatedOn value.</param>
    ''' <param name="strCreatedBy">strCreatedBy value.</param>
    ''' <param name="intVersion">intVersion value.</param>
    ''' <param name="bytSystem">bytSystem value.</param>
    ''' <param name="strExternalReference">strExternalReference value.</param>
    ''' <param name="intCurrencyID">intCurrencyID value.</param>
    ''' <param name="intEDIFileFormat">intEDIFileFormat value.</param>
    ''' <param name="strEDIReference">strEDIReference value.</param>
    ''' <param name="strEDIEMail">strEDIEMail value.</param>
    ''' <param name="intTaxCodeID">intTaxCodeID value.</param>
    ''' <param name="intPaymentTermsID">intPaymentTermsID value.</param>
    ''' <param name="strEDISubjectHeaderSuffix">strEDISubjectHeaderSuffix value.</param>
    Friend Shared Sub Insert(ByVal intCustomerID As Integer, _
                                  ByVal strName As String, _
                                  ByVal intCustomerTypeID As Nullable(Of Integer), _
                                  ByVal dtUpdatedOn As Nullable(Of Date), _
                                  ByVal strUpdatedBy As String, _
                                  ByVal dtCreatedOn As Nullable(Of Date), _
                                  ByVal strCreatedBy As String, _
                                  ByVal intVersion As Integer, _
                                  ByVal bytSystem As Nullable(Of Byte), _
                                  ByVal strExternalReference As String, _
                                  ByVal intCurrencyID As Integer, _
                                  ByVal intTaxCodeID As Nullable(Of Integer), _
                                  ByVal intPaymentTermsID As Nullable(Of Integer), _
                                  ByVal intEDIFileFormat As Nullable(Of Integer), _
                                  ByVal strEDIReference As String, _
                                  ByVal strEDIEMail As String, _
                                  ByVal strEDISubjectHeaderSuffix As String)

        ' Follows the same steps as the self-connecting key-returning overload, except that
        ' CustomerID comes from the caller and no identity is read back, so nothing is returned.
        Try
            ' If CustomerID is an identity column, SQL Server rejects an explicit value unless
            ' IDENTITY_INSERT is ON for Customer in the same session. This overload opens a fresh
            ' connection, so a setting made on any other connection does not apply here. If
            ' CustomerID is the table's key, a value that already exists fails and is wrapped
            ' below.
            Dim strSQLQuery As String = "INSERT INTO [Customer] ([CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]) VALUES (@CustomerID, @Name, @CustomerTypeID, @UpdatedOn, @UpdatedBy, @CreatedOn, @CreatedBy, @Version, @System, @ExternalReference, @CurrencyID, @TaxCodeID, @PaymentTermsID, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix)"
            Using scConn As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
                scConn.Open()

                'set up and run command
                Using scCommand As New SqlClient.SqlCommand(strSQLQuery, scConn)
                    ' CustomerID is bound first as a plain Int with no NULL option, since an
                    ' explicit-key insert always needs a value. Zero or negative numbers are sent
                    ' exactly as given.
                    scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
                    ' As in the other overloads, Name has no DBNull handling, so a Nothing strName
                    ' fails when the command runs.
                    scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                    If Not intCustomerTypeID.HasValue Then scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
                    If Not dtUpdatedOn.HasValue Then scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                    If strUpdatedBy Is Nothing Then scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                    If Not dtCreatedOn.HasValue Then scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                    If strCreatedBy Is Nothing Then scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                    scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                    If Not bytSystem.HasValue Then scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value Else scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                    If strExternalReference Is Nothing Then scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                    scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                    If Not intTaxCodeID.HasValue Then scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    If Not intPaymentTermsID.HasValue Then scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                    If Not intEDIFileFormat.HasValue Then scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                    If strEDIReference Is Nothing Then scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                    If strEDIEMail Is Nothing Then scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail

                    If strEDISubjectHeaderSuffix Is Nothing Then
                        scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                    End If

                    ' This INSERT is the only statement run; no identity query follows because the
                    ' caller already holds the key it passed in.
                    scCommand.ExecuteNonQuery()

                End Using

                ' Close releases the connection before End Using; the dispose still runs if an
                ' exception leaves the block.
                scConn.Close()
            End Using
        Catch ex As Threading.ThreadAbortException
            ' The abort is rethrown unwrapped, for the same reason as in the first overload.
            Throw
        Catch ex As Exception
            ' The message matches the other overloads word for word, so the text alone does not
            ' say which Insert failed. InnerException and the stack trace do.
            Throw New ApplicationException("clsDbSMCustomer.Insert: Error inserting record to table ""Customer"": " & ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts record into table "Customer".
    ''' </summary>
    ''' <param name="scConnection">Open connection to use.</param>
    ''' <param name="strName">strName value.</param>
    ''' <param name="intCustomerTypeID">intCustomerTypeID value.</param>
    ''' <param name="dtUpdatedOn">dtUpdatedOn value.</param>
    ''' <param name="strUpdatedBy">strUpdatedBy value.</param>
    ''' <param name="dtCreatedOn">dtCreatedOn value.</param>
    ''' <param name="strCreatedBy">strCreatedBy value.</param>
    ''' <param name="intVersion">intVersion value.</param>
    ''' <param name="bytSystem">bytSystem value.</param>
    ''' <param name="strExternalReference">strExternalReference value.</param>
    ''' <param name="intCurrencyID">intCurrencyID value.</param>
    ''' <param name="intEDIFileFormat">intEDIFileFormat value.</param>
    ''' <param name="strEDIReference">strEDIReference value.</param>
    ''' <param name="strEDIEMail">strEDIEMail value.</param>
    ''' <param name="intTaxCodeID">intTaxCodeID value.</param>
    ''' <param name="intPaymentTermsID">intPaymentTermsID value.</param>
    ''' <param name="strEDISubjectHeaderSuffix">strEDISubjectHeaderSuffix value.</param>
    Friend Shared Function Insert(ByVal scConnection As SqlClient.SqlConnection, _
                                  ByVal strName As String, _
                                  ByVal intCustomerTypeID As Nullable(Of Integer), _
                                  ByVal dtUpdatedOn As Nullable(Of Date), _
                                  ByVal strUpdatedBy As String, _
                                  ByVal dtCreatedOn As Nullable(Of Date), _
                                  ByVal strCreatedBy As String, _
                                  ByVal intVersion As Integer, _
                                  ByVal bytSystem As Nullable(Of Byte), _
                                  ByVal strExternalReference As String, _
                                  ByVal intCurrencyID As Integer, _
                                  ByVal intTaxCodeID As Nullable(Of Integer), _
                                  ByVal intPaymentTermsID As Nullable(Of Integer), _
                                  ByVal intEDIFileFormat As Nullable(Of Integer), _
                                  ByVal strEDIReference As String, _
                                  ByVal strEDIEMail As String, _
                                  ByVal strEDISubjectHeaderSuffix As String) As Integer

        ' Uses the caller's connection, which must already be open. This overload never opens,
        ' closes or disposes it, so the caller owns its lifetime and can run several inserts on it
        ' in a row.
        Try
            ' This statement matches the self-connecting overload's statement. Changing a column
            ' means changing all four statements and their parameter blocks together.
            Dim strSQLQuery As String = "INSERT INTO [Customer] ([Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]) VALUES (@Name, @CustomerTypeID, @UpdatedOn, @UpdatedBy, @CreatedOn, @CreatedBy, @Version, @System, @ExternalReference, @CurrencyID, @TaxCodeID, @PaymentTermsID, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix)"

            'set up and run command
            Using scCommand As New SqlClient.SqlCommand(strSQLQuery, scConnection)
                ' The Name parameter is bound without a null check here too, so strName must not
                ' be Nothing.
                scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                If Not intCustomerTypeID.HasValue Then scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
                If Not dtUpdatedOn.HasValue Then scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                If strUpdatedBy Is Nothing Then scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                If Not dtCreatedOn.HasValue Then scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                If strCreatedBy Is Nothing Then scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                If Not bytSystem.HasValue Then scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value Else scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                If strExternalReference Is Nothing Then scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                If Not intTaxCodeID.HasValue Then scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                If Not intPaymentTermsID.HasValue Then scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                If Not intEDIFileFormat.HasValue Then scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                If strEDIReference Is Nothing Then scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                If strEDIEMail Is Nothing Then scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail

                If strEDISubjectHeaderSuffix Is Nothing Then
                    scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                End If

                ' The command is created with no Transaction assigned. SqlClient refuses to run a
                ' command on a connection with a pending local SqlTransaction unless that
                ' transaction is set on the command, so scConnection must have no such transaction
                ' when this is called.
                scCommand.ExecuteNonQuery()

            End Using

            'get inserted ID

            Using scCommand As New SqlClient.SqlCommand("SELECT @@Identity", scConnection)
                ' @@Identity is read on scConnection, the same session that ran the INSERT, so it
                ' reflects this row as long as nothing else inserts on that connection in between.
                ' CInt conversion and its failures behave as in the first overload.
                Insert = CInt(scCommand.ExecuteScalar)
            End Using

        Catch ex As Threading.ThreadAbortException
            ' The abort is rethrown unwrapped, so the caller sees the abort itself.
            Throw
        Catch ex As Exception
            ' The error is wrapped as in the other overloads. This method does not close the
            ' caller's connection on failure, so the caller decides whether to keep using it.
            Throw New ApplicationException("clsDbSMCustomer.Insert: Error inserting record to table ""Customer"": " & ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Inserts record into table "Customer" (with specified primary key value).
    ''' </summary>
    ''' <param name="scConnection">Open connection to use.</param>
    ''' <param name="intCustomerID">intCustomerID value.</param>
    ''' <param name="strName">strName value.</param>
    ''' <param name="intCustomerTypeID">intCustomerTypeID value.</param>
    ''' <param name="dtUpdatedOn">dtUpdatedOn value.</param>
    ''' <param name="strUpdatedBy">strUpdatedBy value.</param>
    ''' <param name="dtCreatedOn">dtCreatedOn value.</param>
    ''' <param name="strCreatedBy">strCreatedBy value.</param>
    ''' <param name="intVersion">intVersion value.</param>
    ''' <param name="bytSystem">bytSystem value.</param>
    ''' <param name="strExternalReference">strExternalReference value.</param>
    ''' <param name="intCurrencyID">intCurrencyID value.</param>
    ''' <param name="intEDIFileFormat">intEDIFileFormat value.</param>
    ''' <param name="strEDIReference">strEDIReference value.</param>
    ''' <param name="strEDIEMail">strEDIEMail value.</param>
    ''' <param name="intTaxCodeID">intTaxCodeID value.</param>
    ''' <param name="intPaymentTermsID">intPaymentTermsID value.</param>
    ''' <param name="strEDISubjectHeaderSuffix">strEDISubjectHeaderSuffix value.</param>
    Friend Shared Sub Insert(ByVal scConnection As SqlClient.SqlConnection, _
                             ByVal intCustomerID As Integer, _
                                  ByVal strName As String, _
                                  ByVal intCustomerTypeID As Nullable(Of Integer), _
                                  ByVal dtUpdatedOn As Nullable(Of Date), _
                                  ByVal strUpdatedBy As String, _
                                  ByVal dtCreatedOn As Nullable(Of Date), _
                                  ByVal strCreatedBy As String, _
                                  ByVal intVersion As Integer, _
                                  ByVal bytSystem As Nullable(Of Byte), _
                                  ByVal strExternalReference As String, _
                                  ByVal intCurrencyID As Integer, _
                                  ByVal intTaxCodeID As Nullable(Of Integer), _
                                  ByVal intPaymentTermsID As Nullable(Of Integer), _
                                  ByVal intEDIFileFormat As Nullable(Of Integer), _
                                  ByVal strEDIReference As String, _
                                  ByVal strEDIEMail As String, _
                                  ByVal strEDISubjectHeaderSuffix As String)

        ' Explicit-key insert on the caller's connection: no identity query and no connection
        ' management. Because it runs in the caller's session, a SET IDENTITY_INSERT Customer ON
        ' issued beforehand on scConnection applies here, if CustomerID is an identity column. The
        ' self-connecting explicit-key overload cannot offer that.
        Try
            Dim strSQLQuery As String = "INSERT INTO [Customer] ([CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]) VALUES (@CustomerID, @Name, @CustomerTypeID, @UpdatedOn, @UpdatedBy, @CreatedOn, @CreatedBy, @Version, @System, @ExternalReference, @CurrencyID, @TaxCodeID, @PaymentTermsID, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix)"

            'set up and run command
            Using scCommand As New SqlClient.SqlCommand(strSQLQuery, scConnection)
                ' CustomerID is always sent as the given Integer; nothing here checks that it is
                ' unused.
                scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
                scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                If Not intCustomerTypeID.HasValue Then scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
                If Not dtUpdatedOn.HasValue Then scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                If strUpdatedBy Is Nothing Then scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                If Not dtCreatedOn.HasValue Then scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                If strCreatedBy Is Nothing Then scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                If Not bytSystem.HasValue Then scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value Else scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                If strExternalReference Is Nothing Then scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                If Not intTaxCodeID.HasValue Then scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                If Not intPaymentTermsID.HasValue Then scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                If Not intEDIFileFormat.HasValue Then scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                If strEDIReference Is Nothing Then scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                If strEDIEMail Is Nothing Then scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value Else scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail

                If strEDISubjectHeaderSuffix Is Nothing Then
                    scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                End If

                ' This INSERT is the only statement run. The same rule holds as in the other
                ' caller-connection overload: scConnection must have no pending local
                ' SqlTransaction, because none is assigned to the command.
                scCommand.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException
            ' The abort passes through unwrapped, matching the other three overloads.
            Throw
        Catch ex As Exception
            ' The error is wrapped with the shared message. The caller's connection is left as it
            ' is, and any IDENTITY_INSERT setting the caller made on it stays in effect until the
            ' caller changes it.
            Throw New ApplicationException("clsDbSMCustomer.Insert: Error inserting record to table ""Customer"": " & ex.Message, ex)
        End Try
    End Sub
#End Region

End Class
