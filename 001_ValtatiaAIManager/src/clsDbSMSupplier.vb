Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSupplier
#Region "Insert"
    ''' <summary>
    ''' Adds one Supplier row and returns the key the server generated for it. Integer?, Date? and
    ''' Boolean? arguments, and every String argument except strName, may be Nothing to store NULL.
    ''' The plain Integer, Byte and Boolean arguments always carry a value. Both SQL commands run on
    ''' one open connection, so the key is read in the same session as the insert. Every failure
    ''' except a thread abort leaves as an ApplicationException.
    ''' </summary>
    Friend Shared Function Insert(strName As String, intSupplierTypeID As Integer?, intCurrencyID As Integer, strExternalReference As String, intTaxCodeID As Integer?, strCreatedBy As String, dtCreatedOn As Date?, strUpdatedBy As String, dtUpdatedOn As Date?, bytSystem As Byte, bytSystemKey As Byte, intVersion As Integer, intPaymentTermsID As Integer?, blnIsMill As Boolean, blnIsTransport As Boolean, intEDIFileFormat As Integer?, strEDIReference As String, strEDIEMail As String, strEDISubjectHeaderSuffix As String, strRollRefReference As String, strRollRefEDIEmail As String, intRollReferenceInterface As Integer?, strPOEDIReference As String, strPOEDIEmail As String, intPOEDIInterfaceOut As Integer?, intPOEDIInterfaceIn As Integer?, strPOEDIReferenceReturn As String, strPOEDIEmailReturn As String, intFacilityID As Integer?, blnIsEstimateSupplier As Boolean?) As Integer
        ' Opening the connection, the insert and the key conversion all sit inside this Try, so an
        ' error from any of them reaches the same two handlers.
        Try
            ' The column list and the VALUES list must stay in step, and every placeholder here
            ' needs exactly one matching parameter below. SqlClient binds parameters by name, so
            ' the order of the Add calls does not matter, but a missing one fails at the server.
            Const c_strSQL As String = "INSERT INTO [Supplier] ([Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]) VALUES (@Name, @SupplierTypeID, @CurrencyID, @ExternalReference, @TaxCodeID, @CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @System, @SystemKey, @Version, @PaymentTermsID, @IsMill, @IsTransport, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix, @RollRefReference, @RollRefEDIEmail, @RollReferenceInterface, @POEDIReference, @POEDIEmail, @POEDIInterfaceOut, @POEDIInterfaceIn, @POEDIReferenceReturn, @POEDIEmailReturn, @FacilityID, @IsEstimateSupplier)"
            ' Declared outside the Using block so the value is still available after the
            ' connection is disposed. Only the key query assigns it, and the Return is reached
            ' only after that assignment succeeds, so its default of 0 never comes back to a
            ' caller.
            Dim intSupplierID As Integer

            'Insert row into Supplier table.
            Using cnSMDb As SqlConnection = New SqlConnection(g_strConnectionStringBrivoRix)
                ' The connection stays open across both commands because @@Identity only reports
                ' keys generated in the same session. On a new connection it would come back as
                ' NULL.
                cnSMDb.Open()

                ' This command is disposed at the end of its Using before the key query runs. That
                ' does not lose the identity value, because the session belongs to the connection,
                ' not to the command.
                Using cmdInsert As SqlCommand = New SqlCommand(c_strSQL, cnSMDb)
                    'Add parameter values.
                    cmdInsert.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

                    ' A parameter whose Value is Nothing is not sent at all. Each nullable
                    ' argument is therefore turned into DBNull.Value, which stores NULL instead of
                    ' failing as an unsupplied parameter.
                    If intSupplierTypeID Is Nothing Then
                        ' The SqlDbType is given explicitly, so this NULL is sent as an Int NULL
                        ' and does not depend on a type inferred from DBNull.
                        cmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        ' An Integer? that holds a value is boxed as a plain Integer when it goes
                        ' into Value, so a SupplierTypeID of 7 is sent as the integer 7.
                        cmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
                    End If

                    ' CurrencyID is a plain Integer and has no NULL branch. A value of 0 is stored
                    ' as 0, so a caller cannot leave this column empty through this method.
                    cmdInsert.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID

                    ' Only Nothing counts as missing. An empty string passes the test and is
                    ' stored as an empty NVarChar, so "" and Nothing produce different rows.
                    If strExternalReference Is Nothing Then
                        cmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        ' The NVarChar parameters set no Size, so SqlClient takes the length from
                        ' the value. Any limit on length is enforced by the server at insert time,
                        ' not here.
                        cmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                    End If

                    ' A TaxCodeID of 0 is a value, not a missing one, and is stored as 0. Only
                    ' Nothing gives NULL.
                    If intTaxCodeID Is Nothing Then
                        cmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    End If

                    ' CreatedBy is taken from the caller. Nothing in this method fills it in.
                    If strCreatedBy Is Nothing Then
                        cmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                    End If

                    ' The method does not stamp the current time. A caller that wants a creation
                    ' time recorded must pass it.
                    If dtCreatedOn Is Nothing Then
                        cmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        ' Date.MinValue, the value of an unset Date, lies outside the
                        ' SqlDbType.DateTime range and would make the insert fail.
                        cmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                    End If

                    ' UpdatedBy and UpdatedOn are written on insert in the same way as the Created
                    ' pair. Nothing here ties them to the Created values.
                    If strUpdatedBy Is Nothing Then
                        cmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                    End If

                    ' SqlDbType.DateTime keeps about a three-hundredth of a second. A time of
                    ' 10:00:00.001 is therefore stored as 10:00:00.000.
                    If dtUpdatedOn Is Nothing Then
                        cmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                    End If

                    ' A Byte fits TinyInt exactly (0 to 255), so these two values can never be out
                    ' of range.
                    cmdInsert.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                    cmdInsert.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
                    ' Version is stored as given. Nothing here sets or increments it.
                    cmdInsert.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

                    ' Of the arguments whose names end in ID, CurrencyID is the only one that is
                    ' not nullable. PaymentTermsID follows the same Nothing-to-NULL rule as
                    ' SupplierTypeID, TaxCodeID and FacilityID.
                    If intPaymentTermsID Is Nothing Then
                        cmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                    End If

                    ' IsMill and IsTransport are plain Booleans. They are always sent as 1 or 0
                    ' and can never be NULL, unlike IsEstimateSupplier further down.
                    cmdInsert.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill

                    ' The two flags are set independently. Nothing here prevents a row from being
                    ' marked as both or as neither.
                    cmdInsert.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport

                    ' EDIFileFormat is passed through as a number, with no range or value check on
                    ' this side.
                    If intEDIFileFormat Is Nothing Then
                        cmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                    End If

                    ' The EDI, roll reference and PO EDI strings below all keep one rule: Nothing
                    ' stores NULL, and any other string, even an empty one, is stored as given.
                    If strEDIReference Is Nothing Then
                        cmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                    End If

                    ' The EDIEMail value is stored exactly as passed. No format check happens
                    ' before the insert.
                    If strEDIEMail Is Nothing Then
                        cmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
                    End If

                    If strEDISubjectHeaderSuffix Is Nothing Then
                        cmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                    End If

                    If strRollRefReference Is Nothing Then
                        cmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
                    End If

                    If strRollRefEDIEmail Is Nothing Then
                        cmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
                    End If

                    ' RollReferenceInterface, like POEDIInterfaceOut and POEDIInterfaceIn below,
                    ' is an Integer? and becomes NULL only when it is Nothing.
                    If intRollReferenceInterface Is Nothing Then
                        cmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
                    End If

                    If strPOEDIReference Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
                    End If

                    If strPOEDIEmail Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
                    End If

                    ' Out and In are separate arguments written to separate columns. Setting one
                    ' has no effect on the other.
                    If intPOEDIInterfaceOut Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
                    End If

                    If intPOEDIInterfaceIn Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
                    End If

                    ' The Return pair is written to its own columns. Each of them is NULL only
                    ' when its own argument is Nothing, whatever POEDIReference and POEDIEmail
                    ' hold.
                    If strPOEDIReferenceReturn Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
                    End If

                    If strPOEDIEmailReturn Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
                    End If

                    ' When FacilityID holds a value, it is sent as given. This method does no
                    ' lookup to check the value.
                    If intFacilityID Is Nothing Then
                        cmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
                    End If

                    ' Nothing stores NULL, which this column keeps distinct from False.
                    If blnIsEstimateSupplier Is Nothing Then
                        cmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
                    Else
                        ' A value is sent as bit 1 for True and bit 0 for False. Together with the
                        ' NULL branch, the column can receive three different states from this
                        ' method.
                        cmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
                    End If

                    ' The row count is not checked. A failed insert surfaces as an exception and
                    ' is wrapped below.
                    cmdInsert.ExecuteNonQuery()
                End Using

                'Get inserted ID.
                Using cmdGetInsertedKey As SqlCommand = New SqlCommand("SELECT @@Identity", cnSMDb)
                    ' ExecuteScalar returns an Object that is converted implicitly to Integer. If
                    ' the session has no identity value, the result is DBNull, the conversion
                    ' throws, and the handler below wraps the error.
                    intSupplierID = cmdGetInsertedKey.ExecuteScalar
                End Using

                ' The key must be read before this Close. Using still closes the connection when
                ' an exception skips this line.
                cnSMDb.Close()
            End Using

            ' @@Identity comes back as a Decimal. A generated key of 1057 arrives as 1057D and is
            ' converted to the Integer 1057. A key above Integer.MaxValue would make that
            ' conversion throw, and the caller would receive the wrapped error instead of a key.
            Return intSupplierID

        Catch exThreadAbort As System.Threading.ThreadAbortException
            ' A thread abort is rethrown as it is, so it is not reported as a data error.
            Throw

        Catch ex As Exception
            ' The message names the class, method and table and appends the inner message, so a
            ' log shows the cause without unwrapping.
            Throw New ApplicationException("clsDbSMSupplier.Insert: Error inserting record to table ""Supplier"": " & ex.Message, ex)

        End Try
    End Function

    ''' <summary>
    ''' Same insert as the Function, but the caller supplies SupplierID, so no key is read back. The
    ''' same rules hold: only Nothing becomes NULL, and strName must be set.
    ''' </summary>
    Friend Shared Sub Insert(intSupplierID As Integer, strName As String, intSupplierTypeID As Integer?, intCurrencyID As Integer, strExternalReference As String, intTaxCodeID As Integer?, strCreatedBy As String, dtCreatedOn As Date?, strUpdatedBy As String, dtUpdatedOn As Date?, bytSystem As Byte, bytSystemKey As Byte, intVersion As Integer, intPaymentTermsID As Integer?, blnIsMill As Boolean, blnIsTransport As Boolean, intEDIFileFormat As Integer?, strEDIReference As String, strEDIEMail As String, strEDISubjectHeaderSuffix As String, strRollRefReference As String, strRollRefEDIEmail As String, intRollReferenceInterface As Integer?, strPOEDIReference As String, strPOEDIEmail As String, intPOEDIInterfaceOut As Integer?, intPOEDIInterfaceIn As Integer?, strPOEDIReferenceReturn As String, strPOEDIEmailReturn As String, intFacilityID As Integer?, blnIsEstimateSupplier As Boolean?)
        ' As in the Function, the open, insert and close steps share one Try, so every failure is
        ' routed to the handlers at the end.
        Try
            ' This statement matches the Function's statement plus [SupplierID]. A column added to
            ' one must be added to both, together with its parameter.
            Const c_strSQL As String = "INSERT INTO [Supplier] ([SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]) VALUES (@SupplierID, @Name, @SupplierTypeID, @CurrencyID, @ExternalReference, @TaxCodeID, @CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @System, @SystemKey, @Version, @PaymentTermsID, @IsMill, @IsTransport, @EDIFileFormat, @EDIReference, @EDIEMail, @EDISubjectHeaderSuffix, @RollRefReference, @RollRefEDIEmail, @RollReferenceInterface, @POEDIReference, @POEDIEmail, @POEDIInterfaceOut, @POEDIInterfaceIn, @POEDIReferenceReturn, @POEDIEmailReturn, @FacilityID, @IsEstimateSupplier)"

            'Insert row into Supplier table.
            Using cnSMDb As SqlConnection = New SqlConnection(g_strConnectionStringBrivoRix)
                ' Only one command runs on this connection. Unlike the Function, nothing here
                ' depends on the session staying open after the insert.
                cnSMDb.Open()

                ' The statement has 31 placeholders, one more than the Function's 30, and each one
                ' needs a matching Add below.
                Using cmdInsert As SqlCommand = New SqlCommand(c_strSQL, cnSMDb)
                    'Add parameter values.
                    cmdInsert.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID

                    ' SupplierID is sent as a plain Integer with no check on this side. If the
                    ' server rejects the value, ExecuteNonQuery throws and the handler wraps the
                    ' error.
                    cmdInsert.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName

                    ' From here on, each argument is handled as in the Function. Nullable and
                    ' String arguments become a typed DBNull.Value when they are Nothing.
                    If intSupplierTypeID Is Nothing Then
                        cmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
                    End If

                    ' CurrencyID again has no NULL branch, so 0 is stored as 0.
                    cmdInsert.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID

                    If strExternalReference Is Nothing Then
                        cmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                    End If

                    If intTaxCodeID Is Nothing Then
                        cmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                    End If

                    If strCreatedBy Is Nothing Then
                        cmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                    End If

                    ' No timestamp is generated here either. Both date columns receive exactly
                    ' what the caller supplied, or NULL.
                    If dtCreatedOn Is Nothing Then
                        cmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                    End If

                    If strUpdatedBy Is Nothing Then
                        cmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                    End If

                    If dtUpdatedOn Is Nothing Then
                        cmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                    End If

                    cmdInsert.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                    cmdInsert.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
                    ' Version is taken from the caller unchanged. An insert with Version 3 stores
                    ' 3.
                    cmdInsert.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion

                    If intPaymentTermsID Is Nothing Then
                        cmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                    End If

                    ' These two plain Boolean flags always store 0 or 1. Only IsEstimateSupplier,
                    ' below, can be NULL.
                    cmdInsert.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill

                    cmdInsert.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport

                    If intEDIFileFormat Is Nothing Then
                        cmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                    End If

                    ' An empty string stays an empty string. For this and every later String
                    ' argument, only Nothing turns into NULL.
                    If strEDIReference Is Nothing Then
                        cmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                    End If

                    If strEDIEMail Is Nothing Then
                        cmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
                    End If

                    If strEDISubjectHeaderSuffix Is Nothing Then
                        cmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                    End If

                    If strRollRefReference Is Nothing Then
                        cmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
                    End If

                    If strRollRefEDIEmail Is Nothing Then
                        cmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
                    End If

                    If intRollReferenceInterface Is Nothing Then
                        cmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
                    End If

                    If strPOEDIReference Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
                    End If

                    If strPOEDIEmail Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
                    End If

                    If intPOEDIInterfaceOut Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
                    End If

                    If intPOEDIInterfaceIn Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
                    End If

                    If strPOEDIReferenceReturn Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
                    End If

                    If strPOEDIEmailReturn Is Nothing Then
                        cmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
                    End If

                    If intFacilityID Is Nothing Then
                        cmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
                    End If

                    ' Nothing gives NULL, True gives 1 and False gives 0. These are the same three
                    ' states the Function writes.
                    If blnIsEstimateSupplier Is Nothing Then
                        cmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
                    Else
                        cmdInsert.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
                    End If

                    ' The row count from ExecuteNonQuery is ignored. Success is judged only by the
                    ' absence of an exception.
                    cmdInsert.ExecuteNonQuery()
                End Using

                ' No key is read here, so Close only ends the session before Using disposes it.
                ' Using also closes the connection on the error path.
                cnSMDb.Close()
            End Using

        Catch exThreadAbort As System.Threading.ThreadAbortException
            ' A thread abort is rethrown unwrapped, the same as in the Function.
            Throw

        Catch ex As Exception
            ' The message is word for word the Function's, so a log line alone does not show which
            ' overload failed. The inner exception keeps the original error and its stack.
            Throw New ApplicationException("clsDbSMSupplier.Insert: Error inserting record to table ""Supplier"": " & ex.Message, ex)

        End Try
    End Sub
#End Region

End Class
