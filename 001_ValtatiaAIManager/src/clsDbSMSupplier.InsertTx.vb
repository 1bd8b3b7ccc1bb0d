' Adds one row to the Supplier table through two shared Insert overloads that follow the same
' pattern: the caller passes an open SqlConnection, the SqlTransaction it runs under and one
' argument per column. The Function overload lets the database assign the key and then reads it
' back with SELECT @@Identity on the same connection and transaction. The Sub overload writes a
' key the caller already holds and returns nothing. Both turn each Nothing optional argument into
' DBNull so the column is stored as NULL. Both wrap any failure except a thread abort in an
' ApplicationException whose inner exception is the original. Neither commits, rolls back or
' closes anything, so the caller owns the outcome of the transaction and the life of the
' connection.
#Region " Imports "

Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Microsoft.VisualBasic

#End Region

Partial Friend NotInheritable Class clsDbSMSupplier

#Region " Public Methods "

#Region " Insert (Overloads) "

    ''' <summary>
    ''' Inserts a supplier whose SupplierID the database generates and returns that new ID. The
    ''' connection must already be open, and stTransaction must be the transaction pending on it, if
    ''' there is one. Integer?, Date? and Boolean? arguments, and String arguments other than
    ''' strName, may be Nothing to store NULL. Non-nullable arguments such as intCurrencyID,
    ''' bytSystem, intVersion, blnIsMill and blnIsTransport are always written as given. A database
    ''' error leaves the transaction open for the caller to roll back.
    ''' </summary>
    Friend Shared Function Insert(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal strName As String, ByVal intSupplierTypeID As Integer?, ByVal intCurrencyID As Integer, ByVal strExternalReference As String, ByVal intTaxCodeID As Integer?, ByVal strCreatedBy As String, ByVal dtCreatedOn As Date?, ByVal strUpdatedBy As String, ByVal dtUpdatedOn As Date?, ByVal bytSystem As Byte, ByVal bytSystemKey As Byte, ByVal intVersion As Integer, ByVal intPaymentTermsID As Integer?, ByVal blnIsMill As Boolean, ByVal blnIsTransport As Boolean, ByVal intEDIFileFormat As Integer?, ByVal strEDIReference As String, ByVal strEDIEMail As String, ByVal strEDISubjectHeaderSuffix As String, ByVal strRollRefReference As String, ByVal strRollRefEDIEmail As String, ByVal intRollReferenceInterface As Integer?, ByVal strPOEDIReference As String, ByVal strPOEDIEmail As String, ByVal intPOEDIInterfaceOut As Integer?, ByVal intPOEDIInterfaceIn As Integer?, ByVal strPOEDIReferenceReturn As String, ByVal strPOEDIEmailReturn As String, ByVal intFacilityID As Integer?, ByVal blnIsEstimateSupplier As Boolean?) As Integer

        ' Catch clauses are tested in order, so the ThreadAbortException clause must stay above
        ' the general Exception clause. Otherwise a thread abort would be wrapped as an
        ' ApplicationException instead of being rethrown unchanged. Every other failure is
        ' wrapped, including a rejected parameter, a constraint violation or a failed identity
        ' conversion, and ex.Message is appended to the text so the cause shows in logs.
        Try
            ' The column list and the VALUES list are matched by position, so the Nth column
            ' receives the Nth placeholder. Adding or removing a column means editing both lists,
            ' adding a matching Parameters.Add below and doing the same in the Sub overload. A
            ' placeholder without a matching parameter makes SQL Server reject the statement for
            ' an undeclared variable.
            Const strSQL As String =
                "INSERT INTO [Supplier] " &
                "([Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], " &
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], " &
                "[SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], " &
                "[EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " &
                "[RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " &
                "[POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]) " &
                "VALUES (@Name, @SupplierTypeID, @CurrencyID, @ExternalReference, @TaxCodeID, " &
                "@CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @System, " &
                "@SystemKey, @Version, @PaymentTermsID, @IsMill, @IsTransport, " &
                "@EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix, @RollRefReference, " &
                "@RollRefEDIEmail, @RollReferenceInterface, @POEDIReference, @POEDIEmail, @POEDIInterfaceOut, " &
                "@POEDIInterfaceIn, @POEDIReferenceReturn, @POEDIEmailReturn, @FacilityID, @IsEstimateSupplier)"

            ' The command is bound to the caller's transaction because SqlClient refuses to run a
            ' command on a connection that has a pending local transaction unless the command
            ' carries it. The Using block disposes the command even when a parameter or the
            ' execute throws.
            Using sqlcmdInsert As New SqlCommand(strSQL, scConnection, stTransaction)

                ' Add each parameter and set its value.
                sqlcmdInsert.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                ' Each optional value follows this shape: a Nothing argument becomes DBNull.Value
                ' and is stored as NULL. Any other value is stored as it is. For example,
                ' intSupplierTypeID = Nothing writes NULL, while intSupplierTypeID = 4 writes 4.
                If intSupplierTypeID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    ' Assigning the Integer? boxes its underlying Integer, so the parameter
                    ' receives a plain number and not the Nullable wrapper.
                    sqlcmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
                End If
                ' CurrencyID is a non-nullable Integer, so it is always sent. A caller that has no
                ' currency still writes a number, such as 0, and never NULL.
                sqlcmdInsert.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                ' String arguments are tested only for Nothing. Any other string, whatever its
                ' length, is written as given.
                If strExternalReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    ' No Size is given for NVarChar parameters, so SqlClient infers one from the
                    ' value's length. A value longer than the column allows is rejected by the
                    ' server and reaches the caller wrapped in the ApplicationException.
                    sqlcmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                End If
                If intTaxCodeID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                End If
                ' CreatedBy, CreatedOn, UpdatedBy and UpdatedOn are filled only from the
                ' arguments. The method stamps no user or clock value itself, so passing Nothing
                ' leaves these columns NULL unless the database supplies something.
                If strCreatedBy Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                End If
                ' Date? values are sent as SqlDbType.DateTime, whose range starts far later than
                ' Date.MinValue. Passing Date.MinValue, or another date before that range,
                ' therefore fails when the parameter value is converted, and the failure is
                ' wrapped below.
                If dtCreatedOn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                End If
                If strUpdatedBy Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                End If
                If dtUpdatedOn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                End If
                ' A Byte always fits the 0 to 255 range of TinyInt, so bytSystem and bytSystemKey
                ' can never overflow the parameter.
                sqlcmdInsert.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                sqlcmdInsert.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
                ' intVersion is written exactly as passed. Nothing here increments or checks it,
                ' so any versioning rule belongs to the caller.
                sqlcmdInsert.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                If intPaymentTermsID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                End If
                ' Boolean values sent as Bit become 1 for True and 0 for False. IsMill and
                ' IsTransport are always set, unlike IsEstimateSupplier, which may be NULL.
                sqlcmdInsert.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
                sqlcmdInsert.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
                ' The EDI, roll reference and PO EDI integer fields are stored as given. No range
                ' or lookup check is made here, so an invalid value is caught only by database
                ' constraints, if there are any.
                If intEDIFileFormat Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                End If
                If strEDIReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                End If
                If strEDIEMail Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
                End If
                If strEDISubjectHeaderSuffix Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                End If
                If strRollRefReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
                End If
                If strRollRefEDIEmail Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
                End If
                If intRollReferenceInterface Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
                End If
                ' The PO EDI outgoing and return fields pair a reference with an email address in
                ' the same way as the EDI and roll reference pairs above. Each is still checked
                ' for Nothing on its own, so one half of a pair can be NULL while the other holds
                ' a value.
                If strPOEDIReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
                End If
                If strPOEDIEmail Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
                End If
                If intPOEDIInterfaceOut Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
                End If
                If intPOEDIInterfaceIn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
                End If
                If strPOEDIReferenceReturn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
                End If
                If strPOEDIEmailReturn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
                End If
                ' FacilityID follows the same Nothing-to-NULL rule. A non-Nothing ID must still
                ' satisfy any foreign key the table defines, or the insert fails.
                If intFacilityID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
                End If
                ' IsEstimateSupplier is a three-state Boolean?: Nothing writes NULL, True writes 1
                ' and False writes 0. It is the only Bit column here that can be NULL.
                If blnIsEstimateSupplier Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
                End If

                ' Execute the command.
                sqlcmdInsert.ExecuteNonQuery()

            End Using

            ' Return the ID of the new record.
            Using sqlcmdIdentity As New SqlCommand("SELECT @@Identity", scConnection, stTransaction)
                ' @@Identity returns the last identity value created in this connection's session,
                ' so it must run after the insert on the same connection and transaction. The
                ' server returns it as a decimal and CInt narrows it. For example, 1042 becomes
                ' 1042. If no identity value exists, ExecuteScalar returns DBNull and CInt throws.
                ' A value above Integer.MaxValue overflows. Both cases reach the caller as the
                ' wrapped ApplicationException.
                Return CInt(sqlcmdIdentity.ExecuteScalar())
            End Using

        Catch ex As Threading.ThreadAbortException

            ' Re-throw the ThreadAbortException.
            Throw

        Catch ex As Exception

            ' Throw an ApplicationException.
            Throw New ApplicationException("clsDbSMSupplier.Insert: Error inserting record to table ""Supplier"": " & ex.Message, ex)

        End Try

    End Function

    ''' <summary>
    ''' Inserts a supplier using a key chosen by the caller (intSupplierID) and returns nothing,
    ''' because the key is already known. The Integer third parameter separates this overload from
    ''' the Function overload, whose third parameter is the String name. Apart from the extra key
    ''' column, its columns and Nothing handling match the Function overload.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal intSupplierID As Integer, ByVal strName As String, ByVal intSupplierTypeID As Integer?, ByVal intCurrencyID As Integer, ByVal strExternalReference As String, ByVal intTaxCodeID As Integer?, ByVal strCreatedBy As String, ByVal dtCreatedOn As Date?, ByVal strUpdatedBy As String, ByVal dtUpdatedOn As Date?, ByVal bytSystem As Byte, ByVal bytSystemKey As Byte, ByVal intVersion As Integer, ByVal intPaymentTermsID As Integer?, ByVal blnIsMill As Boolean, ByVal blnIsTransport As Boolean, ByVal intEDIFileFormat As Integer?, ByVal strEDIReference As String, ByVal strEDIEMail As String, ByVal strEDISubjectHeaderSuffix As String, ByVal strRollRefReference As String, ByVal strRollRefEDIEmail As String, ByVal intRollReferenceInterface As Integer?, ByVal strPOEDIReference As String, ByVal strPOEDIEmail As String, ByVal intPOEDIInterfaceOut As Integer?, ByVal intPOEDIInterfaceIn As Integer?, ByVal strPOEDIReferenceReturn As String, ByVal strPOEDIEmailReturn As String, ByVal intFacilityID As Integer?, ByVal blnIsEstimateSupplier As Boolean?)

        ' Error handling matches the Function overload: a thread abort is rethrown unchanged, and
        ' every other failure is wrapped with the same message prefix. The message therefore does
        ' not show which overload failed.
        Try
            ' This statement differs from the Function overload's only in the leading [SupplierID]
            ' column and @SupplierID value. It keeps the same positional pairing of columns to
            ' placeholders, so the two lists must stay in step.
            Const strSQL As String =
                "INSERT INTO [Supplier] " &
                "([SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], " &
                "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], " &
                "[SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], " &
                "[EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " &
                "[RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " &
                "[POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]) " &
                "VALUES (@SupplierID, @Name, @SupplierTypeID, @CurrencyID, @ExternalReference, @TaxCodeID, " &
                "@CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @System, " &
                "@SystemKey, @Version, @PaymentTermsID, @IsMill, @IsTransport, " &
                "@EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix, @RollRefReference, " &
                "@RollRefEDIEmail, @RollReferenceInterface, @POEDIReference, @POEDIEmail, @POEDIInterfaceOut, " &
                "@POEDIInterfaceIn, @POEDIReferenceReturn, @POEDIEmailReturn, @FacilityID, @IsEstimateSupplier)"

            ' The command is bound to the caller's transaction for the same reason as in the
            ' Function overload. The Using block disposes it whether or not the insert succeeds.
            Using sqlcmdInsert As New SqlCommand(strSQL, scConnection, stTransaction)

                ' Add each parameter and set its value.
                sqlcmdInsert.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID
                ' strName is assigned directly, without the Nothing-to-DBNull step used for the
                ' optional strings. If it is Nothing, the parameter has no value, SqlClient
                ' reports the parameter as not supplied, and the insert fails with the wrapped
                ' exception.
                sqlcmdInsert.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                If intSupplierTypeID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
                End If
                sqlcmdInsert.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                If strExternalReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                End If
                If intTaxCodeID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                End If
                If strCreatedBy Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                End If
                If dtCreatedOn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                End If
                If strUpdatedBy Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                End If
                If dtUpdatedOn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                End If
                ' System, SystemKey and Version are required values here as well. The Byte type
                ' keeps the first two within TinyInt's range.
                sqlcmdInsert.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                sqlcmdInsert.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
                sqlcmdInsert.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                If intPaymentTermsID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                End If
                sqlcmdInsert.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
                sqlcmdInsert.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
                If intEDIFileFormat Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                End If
                If strEDIReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                End If
                If strEDIEMail Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
                End If
                If strEDISubjectHeaderSuffix Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                End If
                If strRollRefReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
                End If
                If strRollRefEDIEmail Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
                End If
                If intRollReferenceInterface Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
                End If
                If strPOEDIReference Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
                End If
                If strPOEDIEmail Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
                End If
                If intPOEDIInterfaceOut Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
                End If
                If intPOEDIInterfaceIn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
                End If
                If strPOEDIReferenceReturn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
                End If
                If strPOEDIEmailReturn Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
                End If
                ' The optional foreign-key style IDs become NULL when Nothing, as in the Function
                ' overload. A supplied ID must satisfy any constraint on the column.
                If intFacilityID Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
                End If
                ' The last parameter keeps the three-state mapping: Nothing writes NULL, True
                ' writes 1 and False writes 0. Once it is added, every placeholder in the VALUES
                ' list has a matching parameter.
                If blnIsEstimateSupplier Is Nothing Then
                    sqlcmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
                Else
                    sqlcmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
                End If

                ' Execute the command.
                sqlcmdInsert.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException

            ' Re-throw the ThreadAbortException.
            Throw

        Catch ex As Exception

            ' Throw an ApplicationException.
            Throw New ApplicationException("clsDbSMSupplier.Insert: Error inserting record to table ""Supplier"": " & ex.Message, ex)

        End Try

    End Sub

#End Region

#End Region

End Class
