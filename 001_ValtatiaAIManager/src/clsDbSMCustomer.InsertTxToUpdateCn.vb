' Writes rows of the Customer table in SQL Server through ADO.NET, using typed SqlCommand
' parameters so that no values are spliced into the SQL text. The two Insert overloads run on a
' connection and transaction the caller already owns. The Update overloads either open their own
' connection from g_strConnectionStringBrivoRix or run on a connection the caller passes in. Every
' method maps a Nothing string or an empty Nullable to DBNull so the column receives NULL, and it
' executes one statement. Other failures are rewrapped as ApplicationException with the method
' name and the inner exception, while ThreadAbortException is rethrown unchanged.
Partial Friend NotInheritable Class clsDbSMCustomer
  ''' <summary>
  ''' Inserts one customer row, lets the server produce the key, and returns that key. The caller
  ''' must pass an open connection, and any transaction it passes must belong to that connection.
  ''' Commit or rollback happens outside this method, so a rolled-back transaction also removes the
  ''' row whose ID was returned. Version and CurrencyID are plain Integers, so they are always sent
  ''' as values.
  ''' </summary>
  Friend Shared Function Insert( _
 ByVal scConnection As SqlClient.SqlConnection, _
 ByVal stTransaction As SqlClient.SqlTransaction, _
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

    ' Both commands sit inside this Try, so a failure in the INSERT or in the identity read
    ' surfaces as the same wrapped ApplicationException.
    Try
      ' The column list and the VALUES list pair up by position, so a column added to one list
      ' must go into the other at the same place. CustomerID is left out here because its value
      ' comes from the server and is read back by the second command below.
      Dim strSQL As String = "INSERT INTO [Customer] ([Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]) VALUES (@Name, @CustomerTypeID, @UpdatedOn, @UpdatedBy, @CreatedOn, @CreatedBy, @Version, @System, @ExternalReference, @CurrencyID, @TaxCodeID, @PaymentTermsID, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix)"

      ' Dimension a SqlCommand and its parameters before setting their values. 
      Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)

        ' Name is the only string sent without a Nothing check. A Nothing Value is not converted
        ' to NULL by SqlClient, so a Nothing name makes the command fail instead of storing NULL.
        scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

        ' SqlClient sends NULL only for DBNull.Value, so a Nullable with no value is mapped
        ' explicitly. For example, intCustomerTypeID = Nothing stores NULL, while
        ' intCustomerTypeID = 3 boxes to the Integer 3 and stores 3.
        If Not intCustomerTypeID.HasValue Then
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
        End If

        ' The column is bound as SqlDbType.DateTime, whose range starts in the year 1753. An
        ' earlier Date, such as Date.MinValue, therefore fails when the command runs instead of
        ' being stored.
        If Not dtUpdatedOn.HasValue Then
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
        End If

        ' Only a Nothing reference becomes NULL. Any other string is sent as NVarChar text, with
        ' its size inferred from the value because no size is given.
        If strUpdatedBy Is Nothing Then
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
        End If

        If Not dtCreatedOn.HasValue Then
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
        End If

        If strCreatedBy Is Nothing Then
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
        End If

        ' Version is written exactly as passed. The insert does not generate it or check it.
        scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

        ' TinyInt holds 0 to 255, which matches the Byte range, so no conversion can overflow
        ' here.
        If Not bytSystem.HasValue Then
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
        End If

        If strExternalReference Is Nothing Then
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        End If

        ' CurrencyID cannot be NULL from this method. A caller that has no currency still sends a
        ' number, such as 0, which the server stores or rejects according to its own constraints.
        scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID

        If Not intTaxCodeID.HasValue Then
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
        End If

        If Not intPaymentTermsID.HasValue Then
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
        End If

        If Not intEDIFileFormat.HasValue Then
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
        End If

        If strEDIReference Is Nothing Then
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
        End If

        If strEDIEMail Is Nothing Then
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
        End If

        If strEDISubjectHeaderSuffix Is Nothing Then
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
        End If

        ' The INSERT runs inside stTransaction. A closed connection, or a transaction opened on a
        ' different connection, makes SqlClient throw here, and the catch below wraps that error.
        scCommand.ExecuteNonQuery()

      End Using

      ' @@Identity gives the last identity value created on this connection. The command reuses
      ' the same connection and transaction so it runs in the session that performed the insert
      ' and can see the uncommitted row.
      Using scCommand As New SqlClient.SqlCommand("SELECT @@Identity", scConnection, stTransaction)
        ' ExecuteScalar returns the identity as a boxed decimal, and CInt narrows it to Integer.
        ' If no identity value exists, the result is DBNull, CInt throws, and the error is wrapped
        ' below.
        Return CInt(scCommand.ExecuteScalar())
      End Using

    Catch ex As System.Threading.ThreadAbortException
      ' Rethrowing with a bare Throw keeps the abort and its stack intact rather than hiding it
      ' inside an ApplicationException.
      Throw

    Catch ex As Exception
      ' The message names the method and the table and appends the inner message. The original
      ' exception stays as InnerException, so callers can still inspect a SqlException and its
      ' error number.
      Throw New ApplicationException("clsDbSMCustomer.Insert: Error inserting record to table ""Customer"": " & ex.Message, ex)

    End Try

  End Function

  ''' <summary>
  ''' Inserts one customer row with a CustomerID chosen by the caller and returns nothing, because
  ''' the caller already knows the key. If CustomerID is an identity column, the server accepts an
  ''' explicit value only while IDENTITY_INSERT is on for Customer in this session, and this method
  ''' does not turn it on. Connection and transaction ownership follow the same rules as the other
  ''' Insert.
  ''' </summary>
  Friend Shared Sub Insert( _
  ByVal scConnection As SqlClient.SqlConnection, _
  ByVal stTransaction As SqlClient.SqlTransaction, _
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

    ' The whole parameter build and the execution are guarded together, so a failure at any step
    ' surfaces as one ApplicationException.
    Try
      ' This statement matches the other Insert with CustomerID added as the first column and the
      ' first value. The two lists still have to stay in step by position.
      Dim strSQL As String = "INSERT INTO [Customer] ([CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]) VALUES (@CustomerID, @Name, @CustomerTypeID, @UpdatedOn, @UpdatedBy, @CreatedOn, @CreatedBy, @Version, @System, @ExternalReference, @CurrencyID, @TaxCodeID, @PaymentTermsID, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix)"

      ' Dimension a SqlCommand and its parameters before setting their values. 
      Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection, stTransaction)
        ' CustomerID is a plain Integer, so it is always sent as a value, and 0 is sent as 0.
        scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
        ' As in the other Insert, a Nothing name is not converted to NULL, and the command fails.
        scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

        If Not intCustomerTypeID.HasValue Then
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
        End If

        ' As in the other Insert, a Date before the SQL datetime range fails at execution.
        If Not dtUpdatedOn.HasValue Then
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
        End If

        If strUpdatedBy Is Nothing Then
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
        End If

        If Not dtCreatedOn.HasValue Then
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
        End If

        If strCreatedBy Is Nothing Then
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
        End If

        ' Version and CurrencyID below are sent as given, with no NULL mapping possible.
        scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

        If Not bytSystem.HasValue Then
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
        End If

        If strExternalReference Is Nothing Then
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        End If

        scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID

        If Not intTaxCodeID.HasValue Then
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
        End If

        If Not intPaymentTermsID.HasValue Then
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
        End If

        If Not intEDIFileFormat.HasValue Then
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
        End If

        If strEDIReference Is Nothing Then
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
        End If

        If strEDIEMail Is Nothing Then
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
        End If

        If strEDISubjectHeaderSuffix Is Nothing Then
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
        End If

        ' No identity read follows, because the key came from the caller.
        scCommand.ExecuteNonQuery()

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      ' This message is word for word the same as the other Insert's. The text alone therefore
      ' does not show which overload failed, and only the stack trace does.
      Throw New ApplicationException("clsDbSMCustomer.Insert: Error inserting record to table ""Customer"": " & ex.Message, ex)

    End Try

  End Sub

  ''' <summary>
  ''' Replaces every column of the row that matches intCustomerID, including CreatedOn and
  ''' CreatedBy, so callers must pass the current creation values back or those values are
  ''' overwritten. Opens and closes its own connection from g_strConnectionStringBrivoRix with no
  ''' transaction, so the change commits on its own. An ID with no matching row updates nothing and
  ''' raises no error.
  ''' </summary>
  Friend Shared Sub Update(ByVal intCustomerID As Integer, ByVal strName As String, ByVal intCustomerTypeID As Nullable(Of Integer), ByVal dtUpdatedOn As Nullable(Of Date), ByVal strUpdatedBy As String, ByVal dtCreatedOn As Nullable(Of Date), ByVal strCreatedBy As String, ByVal intVersion As Integer, ByVal bytSystem As Nullable(Of Byte), ByVal strExternalReference As String, ByVal intCurrencyID As Integer, ByVal intTaxCodeID As Nullable(Of Integer), ByVal intPaymentTermsID As Nullable(Of Integer), ByVal intEDIFileFormat As Nullable(Of Integer), ByVal strEDIReference As String, ByVal strEDIEMail As String, ByVal strEDISubjectHeaderSuffix As String)
    Try
      ' The statement sets every column from the arguments, so any argument left as Nothing writes
      ' NULL over the stored value rather than leaving it unchanged.
      Dim strSQL As String = "UPDATE [Customer] SET [Name] = @Name, [CustomerTypeID] = @CustomerTypeID, [UpdatedOn] = @UpdatedOn, [UpdatedBy] = @UpdatedBy, [CreatedOn] = @CreatedOn, [CreatedBy] = @CreatedBy, [Version] = @Version, [System] = @System, [ExternalReference] = @ExternalReference, [CurrencyID] = @CurrencyID, [TaxCodeID] = @TaxCodeID, [PaymentTermsID] = @PaymentTermsID, [EDIFileFormat] = @EDIFileFormat, [EDIReference] = @EDIReference, [EDIEMail] = @EDIEMail, [EDISubjectHeaderSuffix] = @EDISubjectHeaderSuffix WHERE [CustomerID] = @CustomerID"

      ' The Using block closes and disposes the connection even when an exception leaves early.
      ' The explicit Close below only runs on the success path.
      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()
        ' Dimension a SqlCommand and its parameters before setting their values. 
        Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
          ' Parameters bind by name, not by position, so the order of these Add calls does not
          ' need to match the order of the SET list.
          scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
          ' A Nothing name fails here for the same reason as in the inserts, because it is not
          ' mapped to DBNull.
          scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

          If Not intCustomerTypeID.HasValue Then
            scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
          End If

          If Not dtUpdatedOn.HasValue Then
            scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
          End If

          If strUpdatedBy Is Nothing Then
            scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
          End If

          If Not dtCreatedOn.HasValue Then
            scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
          End If

          If strCreatedBy Is Nothing Then
            scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
          End If

          scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

          If Not bytSystem.HasValue Then
            scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
          End If

          If strExternalReference Is Nothing Then
            scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
          End If

          scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID

          If Not intTaxCodeID.HasValue Then
            scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
          End If

          If Not intPaymentTermsID.HasValue Then
            scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
          End If

          If Not intEDIFileFormat.HasValue Then
            scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
          End If

          If strEDIReference Is Nothing Then
            scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
          End If

          If strEDIEMail Is Nothing Then
            scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
          End If

          If strEDISubjectHeaderSuffix Is Nothing Then
            scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
          End If

          ' No transaction is attached, so the statement commits as soon as it completes.
          scCommand.ExecuteNonQuery()

        End Using
        scConnection.Close()
      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New System.ApplicationException("clsDbSMCustomer.Update: Error updating record in table ""Customer"": " & ex.Message, ex)

    End Try

  End Sub

  Friend Shared Sub Update(ByVal intCustomerID As Integer, ByVal ParamArray aspParams() As SqlClient.SqlParameter)

    Dim strSQL As String

    ' The list collects one "[Column] = @Column" fragment per parameter, kept in the order the
    ' parameters were passed.
    Dim astrSetPart As New Generic.List(Of String)

    Try
      ' Enumerate the parameters to generate the SQL command statement.
      For Each spParam As SqlClient.SqlParameter In aspParams
        ' The prefix is checked before any connection opens, so a bad name costs no round trip.
        ' The throw is inside the Try, so the caller sees it nested inside the general Update
        ' message.
        If Not spParam.ParameterName.StartsWith("@") Then
          Throw (New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName))
        Else
          ' The column name is taken from the parameter name, and the parameter itself is bound
          ' under its original name. A parameter @Name therefore yields the fragment "[Name] =
          ' @Name".
          astrSetPart.Add("[" & spParam.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next

      ' With no parameters the SET list is empty. The resulting text then has no assignments, and
      ' the server rejects it when it runs, which surfaces through the wrapped
      ' ApplicationException.
      strSQL = "UPDATE [Customer] SET " & String.Join(", ", astrSetPart.ToArray()) & " WHERE [CustomerID] = @CustomerID"

      Using scConnection As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        scConnection.Open()

        Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

          ' CustomerID is bound here rather than taken from aspParams, because the WHERE clause
          ' always refers to @CustomerID.
          scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID

          ' The caller's own SqlParameter objects are added as they are, so their SqlDbType and
          ' Value decide what is sent. A Value of Nothing, rather than DBNull.Value, is not sent
          ' as NULL.
          scCommand.Parameters.AddRange(aspParams)

          scCommand.ExecuteNonQuery()

        End Using

        ' This explicit close runs only when the statement succeeds. The Using block closes the
        ' connection on every other path.
        scConnection.Close()
      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw

    Catch ex As Exception

      ' This message is the same as the other Update overloads, so only the inner exception and
      ' the stack tell which update failed.
      Throw New ApplicationException("clsDbSMCustomer.Update: Error updating record in table ""Customer"": " & ex.Message, ex)

    End Try

  End Sub

  ''' <summary>
  ''' Replaces every column of the matching row on a connection the caller supplies and leaves open.
  ''' The caller must open that connection before the call. No transaction is passed, and SqlClient
  ''' refuses to run the command while the connection has a pending local transaction. As with the
  ''' other full update, arguments left as Nothing overwrite stored values with NULL.
  ''' </summary>
  Friend Shared Sub Update( _
 ByVal scConnection As SqlClient.SqlConnection, _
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

    Try
      ' The statement text is the same as in the full update that opens its own connection. Only
      ' where the connection comes from differs.
      Dim strSQL As String = "UPDATE [Customer] SET [Name] = @Name, [CustomerTypeID] = @CustomerTypeID, [UpdatedOn] = @UpdatedOn, [UpdatedBy] = @UpdatedBy, [CreatedOn] = @CreatedOn, [CreatedBy] = @CreatedBy, [Version] = @Version, [System] = @System, [ExternalReference] = @ExternalReference, [CurrencyID] = @CurrencyID, [TaxCodeID] = @TaxCodeID, [PaymentTermsID] = @PaymentTermsID, [EDIFileFormat] = @EDIFileFormat, [EDIReference] = @EDIReference, [EDIEMail] = @EDIEMail, [EDISubjectHeaderSuffix] = @EDISubjectHeaderSuffix WHERE [CustomerID] = @CustomerID"

      ' Dimension a SqlCommand and its parameters before setting their values. 
      Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)
        scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID
        ' A Nothing name fails the command here, as in the other overloads.
        scCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

        If Not intCustomerTypeID.HasValue Then
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CustomerTypeID", SqlDbType.Int).Value = intCustomerTypeID
        End If

        If Not dtUpdatedOn.HasValue Then
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
        End If

        If strUpdatedBy Is Nothing Then
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
        End If

        If Not dtCreatedOn.HasValue Then
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
        End If

        If strCreatedBy Is Nothing Then
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
        End If

        scCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

        If Not bytSystem.HasValue Then
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
        End If

        If strExternalReference Is Nothing Then
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        End If

        scCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID

        If Not intTaxCodeID.HasValue Then
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
        End If

        If Not intPaymentTermsID.HasValue Then
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
        End If

        If Not intEDIFileFormat.HasValue Then
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
        End If

        If strEDIReference Is Nothing Then
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
        End If

        If strEDIEMail Is Nothing Then
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
        End If

        If strEDISubjectHeaderSuffix Is Nothing Then
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          scCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
        End If

        ' The connection is not closed, because the caller owns it and may run further commands on
        ' it.
        scCommand.ExecuteNonQuery()

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      ' This message matches the other Update overloads, so the overload is identified only by the
      ' stack trace.
      Throw New System.ApplicationException("clsDbSMCustomer.Update: Error updating record in table ""Customer"": " & ex.Message, ex)

    End Try

  End Sub

  ''' <summary>
  ''' Performs the same partial update as the ParamArray overload above, but on the caller's open
  ''' connection, which stays open afterwards. There is no transaction argument, so the change
  ''' commits at once unless the connection holds a pending transaction, in which case SqlClient
  ''' refuses to run the command.
  ''' </summary>
  Friend Shared Sub Update( _
ByVal scConnection As SqlClient.SqlConnection, _
ByVal intCustomerID As Integer, _
ByVal ParamArray aspParams() As SqlClient.SqlParameter)

    Dim strSQL As String

    Dim astrSetPart As New Generic.List(Of String)

    Try
      ' Enumerate the parameters to generate the SQL command statement.
      For Each spParam As SqlClient.SqlParameter In aspParams
        ' A name without the @ prefix stops the loop before any SQL runs. The throw is then
        ' wrapped by the catch below.
        If Not spParam.ParameterName.StartsWith("@") Then
          Throw (New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName))
        Else
          ' For example, a parameter @EDIEMail adds the fragment "[EDIEMail] = @EDIEMail".
          ' Fragments keep the order in which the parameters were passed.
          astrSetPart.Add("[" & spParam.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & spParam.ParameterName)
        End If
      Next

      ' An empty aspParams leaves the SET list blank, so the server rejects the statement at
      ' ExecuteNonQuery.
      strSQL = "UPDATE [Customer] SET " & String.Join(", ", astrSetPart.ToArray()) & " WHERE [CustomerID] = @CustomerID"

      ' Dimension a SqlCommand and its parameters before setting their values. 
      Using scCommand As New SqlClient.SqlCommand(strSQL, scConnection)

        ' The key parameter is added before the caller's parameters, and binding by name makes
        ' their order irrelevant.
        scCommand.Parameters.Add("@CustomerID", SqlDbType.Int).Value = intCustomerID

        ' The caller's parameter objects are used directly, so each one must carry its value, with
        ' DBNull.Value wherever NULL is intended.
        scCommand.Parameters.AddRange(aspParams)

        ' Any number of rows matched, including zero, completes without error, because the
        ' affected-row count is not read.
        scCommand.ExecuteNonQuery()

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw

    Catch ex As Exception

      ' The wrapped message does not say which columns were being set. The inner exception carries
      ' the server's detail.
      Throw New ApplicationException("clsDbSMCustomer.Update: Error updating record in table ""Customer"": " & ex.Message, ex)

    End Try

  End Sub

End Class
