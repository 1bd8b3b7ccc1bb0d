' Writes changes to a single row of the Supplier table, found by SupplierID, through four Update
' overloads. Two overloads set every column from typed arguments using a fixed UPDATE statement,
' and the other two build the SET list from whatever SqlParameters the caller passes. One of each
' pair opens its own connection from g_strConnectionStringBrivoRix and closes it afterwards. The
' other runs on a connection the caller supplies and leaves that connection exactly as it found
' it. Every overload passes a ThreadAbortException through unchanged and wraps any other failure
' in an ApplicationException that keeps the original as its inner exception.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSupplier

#Region " Public Methods "

#Region " Update "

  ''' <summary>
  ''' Update a specific record.
  ''' </summary>
  ''' <param name="intSupplierID">The SupplierID of the record to update.</param>
  ''' <param name="strName">The name of the supplier.</param>
  ''' <param name="intSupplierTypeID">The SupplierTypeID of the related record in the SupplierType table.</param>
  ''' <param name="intCurrencyID">The CurrencyID of the related record in the CurrencyID table.</param>
  ''' <param name="strExternalReference">The suppliers reference for your company.</param>
  ''' <param name="intTaxCodeID">Foreign Key to TaxCodeID in TaxCode table (Default Tax Code to apply when creating a Purchase Order / Bill). NULL = None.</param>
  ''' <param name="strCreatedBy">The login of the user who created the record.</param>
  ''' <param name="dtCreatedOn">The date and time the record was created.</param>
  ''' <param name="strUpdatedBy">The login of the user who last updated the record.</param>
  ''' <param name="dtUpdatedOn">The date and time the record was last updated.</param>
  ''' <param name="bytSystem">0 = user defined, 1 = system defined, 8 = can be deleted, 9 = can not be deleted.</param>
  ''' <param name="bytSystemKey">0 = user defined, otherwise system defined.</param>
  ''' <param name="intVersion">The version number of the record.</param>
  ''' <param name="intPaymentTermsID">Foreign Key to PaymentTermsID in PaymentTerms table.</param>
  ''' <param name="blnIsMill">Indicates whether the supplier is defined as a mill.</param>
  ''' <param name="blnIsTransport">Indicates whether the supplier is defined as a transporter.</param>
  ''' <param name="intEDIFileFormat">Controls the export format for the suppliers roll orders.</param>
  ''' <param name="strEDIReference">The reference that is expected to be found on any EDI responses sent back from the supplier.</param>
  ''' <param name="strEDIEMail">The eMail address that will receive the EDI messages being sent to the supplier.</param>
  ''' <param name="strEDISubjectHeaderSuffix">Extra information to include in the email subject when sending EDI messages to supplier.</param>
  Friend Shared Sub Update( _
    ByVal intSupplierID As Int32, _
    ByVal strName As String, _
    ByVal intSupplierTypeID As Nullable(Of Int32), _
    ByVal intCurrencyID As Int32, _
    ByVal strExternalReference As String, _
    ByVal intTaxCodeID As Nullable(Of Int32), _
    ByVal strCreatedBy As String, _
    ByVal dtCreatedOn As Nullable(Of DateTime), _
    ByVal strUpdatedBy As String, _
    ByVal dtUpdatedOn As Nullable(Of DateTime), _
    ByVal bytSystem As Byte, _
    ByVal bytSystemKey As Byte, _
    ByVal intVersion As Int32, _
    ByVal intPaymentTermsID As Nullable(Of Int32), _
    ByVal blnIsMill As Boolean, _
    ByVal blnIsTransport As Boolean, _
    ByVal intEDIFileFormat As Nullable(Of Int32), _
    ByVal strEDIReference As String, _
    ByVal strEDIEMail As String, _
    ByVal strEDISubjectHeaderSuffix As String, _
    ByVal strRollRefReference As String, _
    ByVal strRollRefEDIEmail As String, _
    ByVal intRollReferenceInterface As Nullable(Of Int32), _
    ByVal strPOEDIReference As String, _
    ByVal strPOEDIEmail As String, _
    ByVal intPOEDIInterfaceOut As Nullable(Of Int32), _
    ByVal intPOEDIInterfaceIn As Nullable(Of Int32), _
    ByVal strPOEDIReferenceReturn As String, _
    ByVal strPOEDIEmailReturn As String, _
    ByVal intFacilityID As Nullable(Of Int32), _
    ByVal blnIsEstimateSupplier As Nullable(Of Boolean))

    ' The statement sets 30 columns and uses SupplierID only in the WHERE clause, so 31 parameters
    ' must be added below under exactly these names. Adding a column means adding both a SET entry
    ' here and a matching Parameters.Add. The row is matched on SupplierID alone, and Version is
    ' written as passed like any other column.
    Const cstrSQLStatement As String = "UPDATE [Supplier] SET " & _
      "[Name] = @Name, " & _
      "[SupplierTypeID] = @SupplierTypeID, " & _
      "[CurrencyID] = @CurrencyID, " & _
      "[ExternalReference] = @ExternalReference, " & _
      "[TaxCodeID] = @TaxCodeID, " & _
      "[CreatedBy] = @CreatedBy, " & _
      "[CreatedOn] = @CreatedOn, " & _
      "[UpdatedBy] = @UpdatedBy, " & _
      "[UpdatedOn] = @UpdatedOn, " & _
      "[System] = @System, " & _
      "[SystemKey] = @SystemKey, " & _
      "[Version] = @Version, " & _
      "[PaymentTermsID] = @PaymentTermsID, " & _
      "[IsMill] = @IsMill, " & _
      "[IsTransport] = @IsTransport, " & _
      "[EDIFileFormat] = @EDIFileFormat, " & _
      "[EDIReference] = @EDIReference, " & _
      "[EDIEMail] = @EDIEMail, " & _
      "[EDISubjectHeaderSuffix] = @EDISubjectHeaderSuffix, " & _
      "[RollRefReference] = @RollRefReference, " & _
      "[RollRefEDIEmail] = @RollRefEDIEmail, " & _
      "[RollReferenceInterface] = @RollReferenceInterface, " & _
      "[POEDIReference] = @POEDIReference, " & _
      "[POEDIEmail] = @POEDIEmail, " & _
      "[POEDIInterfaceOut] = @POEDIInterfaceOut, " & _
      "[POEDIInterfaceIn] = @POEDIInterfaceIn, " & _
      "[POEDIReferenceReturn] = @POEDIReferenceReturn, " & _
      "[POEDIEmailReturn] = @POEDIEmailReturn, " & _
      "[FacilityID] = @FacilityID, " & _
      "[IsEstimateSupplier] = @IsEstimateSupplier " & _
      "WHERE [SupplierID] = @SupplierID"

    ' Every step inside this Try is covered by the rewrapping catch below, including opening the
    ' connection and binding parameters, so callers see an ApplicationException for all of them.
    Try
      ' The connection is created from the global connection string and belongs only to this call.
      ' The Using block disposes it even when the command throws.
      Using cnDatabase As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        cnDatabase.Open()
        Using cmCommand As New SqlClient.SqlCommand(cstrSQLStatement, cnDatabase)
          ' SqlClient binds parameters by name, not by position, so adding @SupplierID first does
          ' not have to match where it appears in the SQL text.
          cmCommand.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID
          ' Name is bound without a Nothing check. If strName is Nothing, the parameter value is
          ' null, SqlClient treats it as not supplied, and the statement fails. Callers must pass
          ' a string, which may be empty.
          cmCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
          ' For a Nullable(Of Int32), "Is Nothing" is true when it has no value, so a missing
          ' value is stored as NULL. Otherwise the boxed Int32 is assigned.
          If intSupplierTypeID Is Nothing Then
            cmCommand.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
          End If
          ' CurrencyID is a plain Int32 and is always written. Zero is sent as 0, not as NULL.
          cmCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
          ' Only Nothing becomes NULL here. An empty string is stored as an empty string, and the
          ' other optional string columns below follow the same rule.
          If strExternalReference Is Nothing Then
            cmCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
          End If
          If intTaxCodeID Is Nothing Then
            cmCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
          End If
          If strCreatedBy Is Nothing Then
            cmCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
          End If
          ' SqlDbType.DateTime only accepts dates from 1753 onward. For example, passing
          ' DateTime.MinValue rather than Nothing fails on execution instead of storing NULL.
          If dtCreatedOn Is Nothing Then
            cmCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
          End If
          If strUpdatedBy Is Nothing Then
            cmCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
          End If
          If dtUpdatedOn Is Nothing Then
            cmCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
          End If
          ' System and SystemKey are non-nullable Bytes sent as TinyInt, so every call overwrites
          ' them. Values from 0 to 255 fit.
          cmCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
          cmCommand.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
          cmCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
          If intPaymentTermsID Is Nothing Then
            cmCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
          End If
          ' Both flags are plain Booleans mapped to Bit, so False is written as 0 and these
          ' columns are never set to NULL by this overload.
          cmCommand.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
          cmCommand.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
          If intEDIFileFormat Is Nothing Then
            cmCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
          End If
          If strEDIReference Is Nothing Then
            cmCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
          End If
          If strEDIEMail Is Nothing Then
            cmCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
          End If
          If strEDISubjectHeaderSuffix Is Nothing Then
            cmCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
          End If
          If strRollRefReference Is Nothing Then
            cmCommand.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
          End If
          If strRollRefEDIEmail Is Nothing Then
            cmCommand.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
          End If
          ' Interface and format columns are nullable Int32 values. Nothing clears the column to
          ' NULL instead of keeping its current value, because this overload always writes every
          ' column.
          If intRollReferenceInterface Is Nothing Then
            cmCommand.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
          End If
          If strPOEDIReference Is Nothing Then
            cmCommand.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
          End If
          If strPOEDIEmail Is Nothing Then
            cmCommand.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
          End If
          If intPOEDIInterfaceOut Is Nothing Then
            cmCommand.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
          End If
          If intPOEDIInterfaceIn Is Nothing Then
            cmCommand.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
          End If
          If strPOEDIReferenceReturn Is Nothing Then
            cmCommand.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
          End If
          If strPOEDIEmailReturn Is Nothing Then
            cmCommand.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
          End If
          ' FacilityID follows the nullable-integer pattern: no value means NULL, otherwise the
          ' integer is stored.
          If intFacilityID Is Nothing Then
            cmCommand.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
          End If
          ' IsEstimateSupplier is a Nullable(Of Boolean), so there are three outcomes: Nothing
          ' writes NULL, False writes 0 and True writes 1.
          If blnIsEstimateSupplier Is Nothing Then
            cmCommand.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
          Else
            cmCommand.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
          End If
          ' The affected-row count is discarded. An intSupplierID that matches no row completes
          ' without error and changes nothing.
          cmCommand.ExecuteNonQuery()
        End Using
        ' Closing here happens only on success. On failure, the End Using dispose still releases
        ' the connection.
        cnDatabase.Close()
      End Using

    Catch ex As Threading.ThreadAbortException
      ' Rethrowing inside its own Catch keeps a thread abort from being converted into an
      ' ApplicationException by the general handler below.
      Throw

    Catch ex As Exception
      ' The message combines the method and table name with the original message, and ex is kept
      ' as InnerException so callers can still inspect the SqlException.
      Throw New ApplicationException("clsDbSMSupplier.Update: Error updating record in table ""Supplier"": " & ex.Message, ex)
    End Try
  End Sub

  Friend Shared Sub Update(ByVal intSupplierID As Int32, ByVal ParamArray aspParams() As SqlParameter)

    Dim strSQLStatement As String
    ' Collects one "[Column] = @Column" fragment per parameter, in the order the caller passed
    ' them. They are comma-joined below.
    Dim strStatement As New List(Of String)

    Try
      ' Build the SQLStatement
      For Each spCurr As SqlParameter In aspParams
        ' This check runs inside the Try, so its ApplicationException is caught by the general
        ' handler and rethrown with the "Error updating record" prefix and the check as
        ' InnerException.
        If Not spCurr.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spCurr.ParameterName)
        End If
        ' TrimStart removes every leading "@", so "@@Name" becomes column [Name] but is still
        ' bound as "@@Name". Only the column name goes into the SQL; values stay in parameters.
        strStatement.Add("[" & spCurr.ParameterName.TrimStart("@"c) & "] = " & spCurr.ParameterName)
      Next
      ' With no parameters the SET list is empty, the text becomes "SET  WHERE ...", and the
      ' server's syntax error comes back wrapped as an ApplicationException.
      strSQLStatement = "UPDATE [Supplier] " & _
                        "SET " & String.Join(", ", strStatement.ToArray) & " " & _
                        "WHERE [SupplierID] = @SupplierID"

      ' Execute the SQL
      Using cnDatabase As New SqlClient.SqlConnection(g_strConnectionStringBrivoRix)
        ' The connection is opened only after the SQL text has been built, so a bad parameter name
        ' fails before any connection is made.
        cnDatabase.Open()
        Using cmCommand As New SqlClient.SqlCommand(strSQLStatement, cnDatabase)
          ' The method supplies @SupplierID itself, so callers pass only the columns to change.
          ' The caller's SqlParameter objects are then attached to this command. A SqlParameter
          ' can belong to only one parameter collection at a time, so each call needs freshly
          ' created parameters.
          cmCommand.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID

          ' Add the passed parameters to the command object
          cmCommand.Parameters.AddRange(aspParams)

          ' Each caller parameter is sent with whatever SqlDbType and value the caller set on it.
          ' A parameter whose Value is DBNull.Value sets that column to NULL.
          cmCommand.ExecuteNonQuery()
        End Using
        ' The connection is closed only on the success path. The Using block still disposes it if
        ' execution throws.
        cnDatabase.Close()
      End Using

    Catch ex As Threading.ThreadAbortException
      ' A thread abort is passed on as-is, as in the other overloads.
      Throw

    Catch ex As Exception
      ' The same wrapping as the full overload, so callers cannot tell from the exception type
      ' which overload failed.
      Throw New ApplicationException("clsDbSMSupplier.Update: Error updating record in table ""Supplier"": " & ex.Message, ex)
    End Try

  End Sub

#End Region

#End Region

#Region " Friend Methods Enhanced for Transaction processing "

#Region " Update "

  ''' <summary>
  ''' Update a specific record.
  ''' </summary>
  ''' <param name="intSupplierID">The SupplierID of the record to update.</param>
  ''' <param name="strName">The name of the supplier.</param>
  ''' <param name="intSupplierTypeID">The SupplierTypeID of the related record in the SupplierType table.</param>
  ''' <param name="intCurrencyID">The CurrencyID of the related record in the CurrencyID table.</param>
  ''' <param name="strExternalReference">The suppliers reference for your company.</param>
  ''' <param name="intTaxCodeID">Foreign Key to TaxCodeID in TaxCode table (Default Tax Code to apply when creating a Purchase Order / Bill). NULL = None.</param>
  ''' <param name="strCreatedBy">The login of the user who created the record.</param>
  ''' <param name="dtCreatedOn">The date and time the record was created.</param>
  ''' <param name="strUpdatedBy">The login of the user who last updated the record.</param>
  ''' <param name="dtUpdatedOn">The date and time the record was last updated.</param>
  ''' <param name="bytSystem">0 = user defined, 1 = system defined, 8 = can be deleted, 9 = can not be deleted.</param>
  ''' <param name="bytSystemKey">0 = user defined, otherwise system defined.</param>
  ''' <param name="intVersion">The version number of the record.</param>
  ''' <param name="intPaymentTermsID">Foreign Key to PaymentTermsID in PaymentTerms table.</param>
  ''' <param name="blnIsMill">Indicates whether the supplier is defined as a mill.</param>
  ''' <param name="blnIsTransport">Indicates whether the supplier is defined as a transporter.</param>
  ''' <param name="intEDIFileFormat">Controls the export format for the suppliers roll orders.</param>
  ''' <param name="strEDIReference">The reference that is expected to be found on any EDI responses sent back from the supplier.</param>
  ''' <param name="strEDIEMail">The eMail address that will receive the EDI messages being sent to the supplier.</param>
  ''' <param name="strEDISubjectHeaderSuffix">Extra information to include in the email subject when sending EDI messages to supplier.</param>
  Friend Shared Sub Update( _
    ByVal scConnection As SqlConnection, _
    ByVal intSupplierID As Int32, _
    ByVal strName As String, _
    ByVal intSupplierTypeID As Nullable(Of Int32), _
    ByVal intCurrencyID As Int32, _
    ByVal strExternalReference As String, _
    ByVal intTaxCodeID As Nullable(Of Int32), _
    ByVal strCreatedBy As String, _
    ByVal dtCreatedOn As Nullable(Of DateTime), _
    ByVal strUpdatedBy As String, _
    ByVal dtUpdatedOn As Nullable(Of DateTime), _
    ByVal bytSystem As Byte, _
    ByVal bytSystemKey As Byte, _
    ByVal intVersion As Int32, _
    ByVal intPaymentTermsID As Nullable(Of Int32), _
    ByVal blnIsMill As Boolean, _
    ByVal blnIsTransport As Boolean, _
    ByVal intEDIFileFormat As Nullable(Of Int32), _
    ByVal strEDIReference As String, _
    ByVal strEDIEMail As String, _
    ByVal strEDISubjectHeaderSuffix As String, _
    ByVal strRollRefReference As String, _
    ByVal strRollRefEDIEmail As String, _
    ByVal intRollReferenceInterface As Nullable(Of Int32), _
    ByVal strPOEDIReference As String, _
    ByVal strPOEDIEmail As String, _
    ByVal intPOEDIInterfaceOut As Nullable(Of Int32), _
    ByVal intPOEDIInterfaceIn As Nullable(Of Int32), _
    ByVal strPOEDIReferenceReturn As String, _
    ByVal strPOEDIEmailReturn As String, _
    ByVal intFacilityID As Nullable(Of Int32), _
    ByVal blnIsEstimateSupplier As Nullable(Of Boolean))

    ' This text must stay identical to the statement in the self-connecting full overload. Both
    ' overloads bind the same 31 parameter names, so a column change must be made in both places.
    Const cstrSQLStatement As String = "UPDATE [Supplier] SET " & _
      "[Name] = @Name, " & _
      "[SupplierTypeID] = @SupplierTypeID, " & _
      "[CurrencyID] = @CurrencyID, " & _
      "[ExternalReference] = @ExternalReference, " & _
      "[TaxCodeID] = @TaxCodeID, " & _
      "[CreatedBy] = @CreatedBy, " & _
      "[CreatedOn] = @CreatedOn, " & _
      "[UpdatedBy] = @UpdatedBy, " & _
      "[UpdatedOn] = @UpdatedOn, " & _
      "[System] = @System, " & _
      "[SystemKey] = @SystemKey, " & _
      "[Version] = @Version, " & _
      "[PaymentTermsID] = @PaymentTermsID, " & _
      "[IsMill] = @IsMill, " & _
      "[IsTransport] = @IsTransport, " & _
      "[EDIFileFormat] = @EDIFileFormat, " & _
      "[EDIReference] = @EDIReference, " & _
      "[EDIEMail] = @EDIEMail, " & _
      "[EDISubjectHeaderSuffix] = @EDISubjectHeaderSuffix, " & _
      "[RollRefReference] = @RollRefReference, " & _
      "[RollRefEDIEmail] = @RollRefEDIEmail, " & _
      "[RollReferenceInterface] = @RollReferenceInterface, " & _
      "[POEDIReference] = @POEDIReference, " & _
      "[POEDIEmail] = @POEDIEmail, " & _
      "[POEDIInterfaceOut] = @POEDIInterfaceOut, " & _
      "[POEDIInterfaceIn] = @POEDIInterfaceIn, " & _
      "[POEDIReferenceReturn] = @POEDIReferenceReturn, " & _
      "[POEDIEmailReturn] = @POEDIEmailReturn, " & _
      "[FacilityID] = @FacilityID, " & _
      "[IsEstimateSupplier] = @IsEstimateSupplier " & _
      "WHERE [SupplierID] = @SupplierID"

    ' There is no connection handling in this Try, so only command creation, parameter binding and
    ' execution can raise the wrapped error.
    Try
      ' The command uses scConnection directly. This method neither opens nor closes it, so the
      ' caller must pass an open connection, and it stays open after both success and failure.
      Using cmCommand As New SqlClient.SqlCommand(cstrSQLStatement, scConnection)
        ' The binding order and null handling from here down repeat the self-connecting overload
        ' parameter for parameter. Name again has no Nothing check, so it must be supplied.
        cmCommand.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID
        cmCommand.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
        ' No value means NULL here, so a caller cannot leave SupplierTypeID unchanged through this
        ' overload.
        If intSupplierTypeID Is Nothing Then
          cmCommand.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
        End If
        cmCommand.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
        If strExternalReference Is Nothing Then
          cmCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        End If
        If intTaxCodeID Is Nothing Then
          cmCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
        End If
        If strCreatedBy Is Nothing Then
          cmCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
        End If
        ' Dates before 1753 are outside the DateTime SQL type's range and make the execute fail.
        ' Nothing is the way to write NULL.
        If dtCreatedOn Is Nothing Then
          cmCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
        End If
        If strUpdatedBy Is Nothing Then
          cmCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
        End If
        If dtUpdatedOn Is Nothing Then
          cmCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
        End If
        ' The non-nullable Byte and Int32 values are always written, including the caller's
        ' Version, which is neither checked nor incremented here.
        cmCommand.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
        cmCommand.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
        cmCommand.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
        If intPaymentTermsID Is Nothing Then
          cmCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
        End If
        cmCommand.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
        cmCommand.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
        If intEDIFileFormat Is Nothing Then
          cmCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
        End If
        If strEDIReference Is Nothing Then
          cmCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
        End If
        If strEDIEMail Is Nothing Then
          cmCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
        End If
        If strEDISubjectHeaderSuffix Is Nothing Then
          cmCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
        End If
        ' The roll-reference and PO EDI strings below all map Nothing to NULL and store any other
        ' string, including an empty one, as given.
        If strRollRefReference Is Nothing Then
          cmCommand.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
        End If
        If strRollRefEDIEmail Is Nothing Then
          cmCommand.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
        End If
        If intRollReferenceInterface Is Nothing Then
          cmCommand.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
        End If
        If strPOEDIReference Is Nothing Then
          cmCommand.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
        End If
        If strPOEDIEmail Is Nothing Then
          cmCommand.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
        End If
        If intPOEDIInterfaceOut Is Nothing Then
          cmCommand.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
        End If
        If intPOEDIInterfaceIn Is Nothing Then
          cmCommand.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
        End If
        If strPOEDIReferenceReturn Is Nothing Then
          cmCommand.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
        End If
        If strPOEDIEmailReturn Is Nothing Then
          cmCommand.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
        End If
        If intFacilityID Is Nothing Then
          cmCommand.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
        End If
        ' A three-way mapping: Nothing writes NULL, False writes 0 and True writes 1.
        If blnIsEstimateSupplier Is Nothing Then
          cmCommand.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
        Else
          cmCommand.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
        End If
        ' The row count is ignored here too, so a missing SupplierID goes unnoticed. Only the
        ' command is disposed at End Using; the caller's connection is not.
        cmCommand.ExecuteNonQuery()
      End Using

    Catch ex As Threading.ThreadAbortException
      ' The thread abort passes through without wrapping.
      Throw

    Catch ex As Exception
      ' Failures are wrapped with the same message text as the self-connecting overloads, so the
      ' log does not show which connection path was used.
      Throw New ApplicationException("clsDbSMSupplier.Update: Error updating record in table ""Supplier"": " & ex.Message, ex)
    End Try
  End Sub

  ''' <summary>
  ''' This is the partial-column variant for a caller-owned connection. It builds the SET list from
  ''' the parameter names in the same way and runs it on scConnection without opening or closing it.
  ''' </summary>
  Friend Shared Sub Update(ByVal scConnection As SqlConnection, ByVal intSupplierID As Int32, _
    ByVal ParamArray aspParams() As SqlParameter)

    ' Built fresh on each call from aspParams. Nothing is cached between calls.
    Dim strSQLStatement As String
    Dim strStatement As New List(Of String)

    Try
      ' Build the SQLStatement
      For Each spCurr As SqlParameter In aspParams
        ' This is the same "@" check as the self-connecting partial overload, and it is also
        ' rewrapped by the general catch below.
        If Not spCurr.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spCurr.ParameterName)
        End If
        ' The column name comes from the parameter name, so a parameter named after a column that
        ' does not exist fails at execution with an invalid-column error from the server.
        strStatement.Add("[" & spCurr.ParameterName.TrimStart("@"c) & "] = " & spCurr.ParameterName)
      Next
      ' A call with no parameters produces an empty SET list and a server-side syntax error.
      strSQLStatement = "UPDATE [Supplier] " & _
                        "SET " & String.Join(", ", strStatement.ToArray) & " " & _
                        "WHERE [SupplierID] = @SupplierID"

      ' Execute the SQL
      Using cmCommand As New SqlClient.SqlCommand(strSQLStatement, scConnection)
        ' @SupplierID is added before the caller's parameters. The same single-collection rule
        ' applies to the SqlParameter objects attached next.
        cmCommand.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID

        ' Add the passed parameters to the command object
        cmCommand.Parameters.AddRange(aspParams)

        ' Runs on the caller's open connection, and the affected-row count is discarded.
        cmCommand.ExecuteNonQuery()
      End Using

    Catch ex As Threading.ThreadAbortException
      ' A thread abort is rethrown untouched.
      Throw

    Catch ex As Exception
      ' The exception is wrapped with the original kept as InnerException, matching the other
      ' three overloads.
      Throw New ApplicationException("clsDbSMSupplier.Update: Error updating record in table ""Supplier"": " & ex.Message, ex)
    End Try

  End Sub

#End Region

#End Region

End Class
