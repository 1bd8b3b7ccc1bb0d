' Adds one row to the Supplier table through a connection the caller has already opened. Two
' overloads do this. The Function lets the database assign the key, then reads it back with a
' second command, SELECT @@Identity, on the same connection. The Sub writes a SupplierID the
' caller supplies and returns nothing. Both bind every value as a typed parameter, turn each
' Nothing optional argument into DBNull so the column gets NULL, and wrap any failure in an
' ApplicationException, except thread aborts, which pass through unchanged. The two SQL texts and
' parameter lists mirror each other, so a column change has to be made in both.
Option Explicit On

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSupplier

    ''' <summary>
    ''' Inserts a Supplier row whose key the database generates and returns that key as an Integer.
    ''' Nullable arguments and String arguments, except strName, may be Nothing, and are stored as
    ''' NULL. scConnection must already be open. It is used for the insert and the identity read but
    ''' is never opened, closed or disposed here. The command is not given a SqlTransaction, so the
    ''' connection should have no pending local transaction when this runs.
    ''' </summary>
    Friend Shared Function Insert(ByVal scConnection As SqlConnection, _
                                  ByVal strName As [String], _
                                  ByVal intSupplierTypeID As Integer?, _
                                  ByVal intCurrencyID As Integer, _
                                  ByVal strExternalReference As [String], _
                                  ByVal intTaxCodeID As Integer?, _
                                  ByVal strCreatedBy As [String], _
                                  ByVal dtCreatedOn As DateTime?, _
                                  ByVal strUpdatedBy As [String], _
                                  ByVal dtUpdatedOn As DateTime?, _
                                  ByVal bytSystem As Byte, _
                                  ByVal bytSystemKey As Byte, _
                                  ByVal intVersion As Integer, _
                                  ByVal intPaymentTermsID As Integer?, _
                                  ByVal blnIsMill As Boolean, _
                                  ByVal blnIsTransport As Boolean, _
                                  ByVal intEDIFileFormat As Integer?, _
                                  ByVal strEDIReference As [String], _
                                  ByVal strEDIEMail As [String], _
                                  ByVal strEDISubjectHeaderSuffix As [String], _
                                  ByVal strRollRefReference As [String], _
                                  ByVal strRollRefEDIEmail As [String], _
                                  ByVal intRollReferenceInterface As Integer?, _
                                  ByVal strPOEDIReference As [String], _
                                  ByVal strPOEDIEmail As [String], _
                                  ByVal intPOEDIInterfaceOut As Integer?, _
                                  ByVal intPOEDIInterfaceIn As Integer?, _
                                  ByVal strPOEDIReferenceReturn As [String], _
                                  ByVal strPOEDIEmailReturn As [String], _
                                  ByVal intFacilityID As Integer?, _
                                  ByVal blnIsEstimateSupplier As Boolean?) As Integer

        ' The identity read-back sits inside the same Try as the insert, so a failure in either
        ' step comes out as the same wrapped exception.
        Try
            ' SupplierID is left out of both the column list and the VALUES list, so the database
            ' supplies the key. Each column pairs with the @name in the same position of the
            ' VALUES list, so the two lists must be edited together.
            Dim strSQL As [String] = "INSERT INTO [Supplier] " + _
            "([Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], " + _
            "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], " + _
            "[Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], " + _
            "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " + _
            "[RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], " + _
            "[POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], " + _
            "[FacilityID], [IsEstimateSupplier]) " + _
            "VALUES (@Name, @SupplierTypeID, @CurrencyID, @ExternalReference, @TaxCodeID, " + _
            "@CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @System, @SystemKey, " + _
            "@Version, @PaymentTermsID, @IsMill, @IsTransport, @EDIFileFormat, " + _
            "@EDIReference, @EDIEMail, @EDISubjectHeaderSuffix, @RollRefReference, " + _
            "@RollRefEDIEmail, @RollReferenceInterface, @POEDIReference, @POEDIEmail, " + _
            "@POEDIInterfaceOut, @POEDIInterfaceIn, @POEDIReferenceReturn, @POEDIEmailReturn, " + _
            "@FacilityID, @IsEstimateSupplier)"

            ' The Using block disposes only the command. The connection stays open so the identity
            ' query after this block can run on it.
            Using cmDb As New SqlCommand(strSQL, scConnection)
                ' Name is the only String bound without a Nothing-to-DBNull check. No size is
                ' given for NVarChar, so SqlClient takes the parameter size from the length of the
                ' string passed in.
                cmDb.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                ' Every optional value follows this pattern. Nothing binds DBNull.Value, which
                ' stores NULL. A present value, for example 7, is unwrapped from the Integer? and
                ' stored as 7.
                If intSupplierTypeID Is Nothing Then
                    cmDb.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
                End If
                ' CurrencyID is a plain Integer, so a value is always sent, and the default 0 is
                ' written if the caller passes nothing meaningful.
                cmDb.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                ' Only Nothing becomes NULL here. Any other string, whatever its length, is stored
                ' exactly as passed.
                If strExternalReference Is Nothing Then
                    cmDb.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                End If
                ' TaxCodeID takes the same Nothing-to-NULL route as SupplierTypeID.
                If intTaxCodeID Is Nothing Then
                    cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                End If
                ' The audit fields, CreatedBy, CreatedOn, UpdatedBy and UpdatedOn, are written
                ' exactly as the caller gives them. Nothing here fills in the current user or
                ' time.
                If strCreatedBy Is Nothing Then
                    cmDb.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                End If
                ' SqlDbType.DateTime only accepts dates from the year 1753 onward. A DateTime such
                ' as DateTime.MinValue (year 1) is rejected when the command runs, and the error
                ' surfaces through the catch below.
                If dtCreatedOn Is Nothing Then
                    cmDb.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                End If
                If strUpdatedBy Is Nothing Then
                    cmDb.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                End If
                If dtUpdatedOn Is Nothing Then
                    cmDb.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                End If
                ' TinyInt covers 0 to 255, the same range as Byte, so any bytSystem or
                ' bytSystemKey value fits without conversion errors.
                cmDb.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                cmDb.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
                ' Version is stored as given. No increment or check happens in this method.
                cmDb.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                If intPaymentTermsID Is Nothing Then
                    cmDb.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                Else
                    ' PaymentTermsID follows the same Nothing-to-NULL rule as the other optional
                    ' keys.
                    cmDb.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                End If
                ' IsMill and IsTransport are non-nullable Booleans, so they are always stored:
                ' True as 1 and False as 0, never NULL.
                cmDb.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
                cmDb.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
                ' From here the EDI settings follow. Each optional Integer or String goes through
                ' the same Nothing-to-DBNull choice, so an unset setting is stored as NULL rather
                ' than 0 or an empty value.
                If intEDIFileFormat Is Nothing Then
                    cmDb.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                End If
                If strEDIReference Is Nothing Then
                    cmDb.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                End If
                If strEDIEMail Is Nothing Then
                    cmDb.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
                End If
                If strEDISubjectHeaderSuffix Is Nothing Then
                    cmDb.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                End If
                ' The roll-reference fields use the same mapping as the EDI fields above.
                If strRollRefReference Is Nothing Then
                    cmDb.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
                End If
                If strRollRefEDIEmail Is Nothing Then
                    cmDb.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
                End If
                If intRollReferenceInterface Is Nothing Then
                    cmDb.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
                End If
                ' The purchase-order EDI fields, outbound and return, each map Nothing to NULL
                ' independently. Setting one of them does not require the others.
                If strPOEDIReference Is Nothing Then
                    cmDb.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
                End If
                If strPOEDIEmail Is Nothing Then
                    cmDb.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
                End If
                If intPOEDIInterfaceOut Is Nothing Then
                    cmDb.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
                End If
                If intPOEDIInterfaceIn Is Nothing Then
                    cmDb.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
                End If
                If strPOEDIReferenceReturn Is Nothing Then
                    cmDb.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
                End If
                If strPOEDIEmailReturn Is Nothing Then
                    cmDb.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
                End If
                ' FacilityID is optional, so a supplier row can be stored without one.
                If intFacilityID Is Nothing Then
                    cmDb.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
                End If
                ' Unlike IsMill and IsTransport, IsEstimateSupplier is a Boolean?. Nothing here
                ' stores NULL, so this column can hold three states: NULL, 0 or 1.
                If blnIsEstimateSupplier Is Nothing Then
                    cmDb.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
                End If

                ' The returned row count is not used. A constraint or type violation raises a
                ' SqlException instead, which reaches the catch below before any identity read is
                ' attempted.
                cmDb.ExecuteNonQuery()

            End Using

            ' @@Identity returns the last identity value generated on this connection. It must
            ' therefore run on the same connection and straight after the insert, with no other
            ' insert on that connection in between.
            Using cmDb As New SqlCommand("SELECT @@Identity", scConnection)
                ' ExecuteScalar returns the identity as a boxed numeric value, and CType narrows
                ' it to Integer. If no identity was generated, the NULL result cannot be
                ' converted, and the exception is wrapped by the catch below.
                Return CType(cmDb.ExecuteScalar, Integer)
            End Using

        Catch ex As Threading.ThreadAbortException
            ' A thread abort is rethrown as it is, rather than wrapped. This lets callers still
            ' see a ThreadAbortException and keeps its stack trace.
            Throw
        Catch ex As Exception
            ' Any other failure, whether from the SQL Server driver, the date range or the
            ' identity conversion, is wrapped. The message begins with the method and table name,
            ' for example: clsDbSMSupplier.Insert: Error inserting record to table "Supplier":
            ' followed by the original message. The original exception is kept as InnerException.
            Throw New ApplicationException("clsDbSMSupplier.Insert: Error inserting record to table ""Supplier"": " + ex.Message, ex)
        End Try

    End Function

    ''' <summary>
    ''' Inserts a Supplier row under a key the caller chooses and returns nothing, so no identity is
    ''' read back. Apart from the extra intSupplierID argument, the parameters and their null
    ''' handling match the Function overload. The same open-connection precondition applies.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As SqlConnection, _
                             ByVal intSupplierID As Integer, _
                             ByVal strName As [String], _
                             ByVal intSupplierTypeID As Integer?, _
                             ByVal intCurrencyID As Integer, _
                             ByVal strExternalReference As [String], _
                             ByVal intTaxCodeID As Integer?, _
                             ByVal strCreatedBy As [String], _
                             ByVal dtCreatedOn As DateTime?, _
                             ByVal strUpdatedBy As [String], _
                             ByVal dtUpdatedOn As DateTime?, _
                             ByVal bytSystem As Byte, _
                             ByVal bytSystemKey As Byte, _
                             ByVal intVersion As Integer, _
                             ByVal intPaymentTermsID As Integer?, _
                             ByVal blnIsMill As Boolean, _
                             ByVal blnIsTransport As Boolean, _
                             ByVal intEDIFileFormat As Integer?, _
                             ByVal strEDIReference As [String], _
                             ByVal strEDIEMail As [String], _
                             ByVal strEDISubjectHeaderSuffix As [String], _
                             ByVal strRollRefReference As [String], _
                             ByVal strRollRefEDIEmail As [String], _
                             ByVal intRollReferenceInterface As Integer?, _
                             ByVal strPOEDIReference As [String], _
                             ByVal strPOEDIEmail As [String], _
                             ByVal intPOEDIInterfaceOut As Integer?, _
                             ByVal intPOEDIInterfaceIn As Integer?, _
                             ByVal strPOEDIReferenceReturn As [String], _
                             ByVal strPOEDIEmailReturn As [String], _
                             ByVal intFacilityID As Integer?, _
                             ByVal blnIsEstimateSupplier As Boolean?)

        ' Only the insert is inside this Try, because no follow-up query is needed when the key is
        ' already known.
        Try
            ' Here SupplierID leads both the column list and the VALUES list. Every other column
            ' keeps the same order as in the Function overload.
            Dim strSQL As [String] = "INSERT INTO [Supplier] " + _
            "([SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], " + _
            "[CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], " + _
            "[Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], " + _
            "[EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " + _
            "[RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], " + _
            "[POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], " + _
            "[FacilityID], [IsEstimateSupplier]) " + _
            "VALUES (@SupplierID, @Name, @SupplierTypeID, @CurrencyID, @ExternalReference, @TaxCodeID, " + _
            "@CreatedBy, @CreatedOn, @UpdatedBy, @UpdatedOn, @System, @SystemKey, " + _
            "@Version, @PaymentTermsID, @IsMill, @IsTransport, @EDIFileFormat, " + _
            "@EDIReference, @EDIEMail, @EDISubjectHeaderSuffix, @RollRefReference, " + _
            "@RollRefEDIEmail, @RollReferenceInterface, @POEDIReference, @POEDIEmail, " + _
            "@POEDIInterfaceOut, @POEDIInterfaceIn, @POEDIReferenceReturn, @POEDIEmailReturn, " + _
            "@FacilityID, @IsEstimateSupplier)"

            ' Only the command is disposed. scConnection remains open and owned by the caller.
            Using cmDb As New SqlCommand(strSQL, scConnection)
                ' The caller's key is bound directly as an Int. If it collides with an existing
                ' key or constraint on that column, the SqlException raised by ExecuteNonQuery is
                ' wrapped below.
                cmDb.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID
                ' As in the other overload, Name has no Nothing-to-DBNull check, and the NVarChar
                ' size is taken from the string's length.
                cmDb.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
                ' SqlClient binds by parameter name, so the order of these Add calls does not need
                ' to match the column list. Every @name in the SQL must still be added exactly
                ' once.
                If intSupplierTypeID Is Nothing Then
                    cmDb.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
                End If
                cmDb.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
                If strExternalReference Is Nothing Then
                    cmDb.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
                End If
                If intTaxCodeID Is Nothing Then
                    cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
                End If
                ' Audit values are stored as passed. No default user or timestamp is applied in
                ' this method.
                If strCreatedBy Is Nothing Then
                    cmDb.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
                End If
                ' The same 1753-onward limit on SqlDbType.DateTime applies to CreatedOn and
                ' UpdatedOn here.
                If dtCreatedOn Is Nothing Then
                    cmDb.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
                End If
                If strUpdatedBy Is Nothing Then
                    cmDb.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
                End If
                If dtUpdatedOn Is Nothing Then
                    cmDb.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
                End If
                ' Byte values map onto TinyInt without loss, because both range from 0 to 255.
                cmDb.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
                cmDb.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
                cmDb.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
                If intPaymentTermsID Is Nothing Then
                    cmDb.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
                End If
                ' These two flags are always written as 0 or 1, never NULL.
                cmDb.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
                cmDb.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
                ' The EDI, roll-reference and purchase-order EDI settings below mirror the
                ' Function overload line for line, so a change to one binding belongs in both.
                If intEDIFileFormat Is Nothing Then
                    cmDb.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
                End If
                If strEDIReference Is Nothing Then
                    cmDb.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
                End If
                If strEDIEMail Is Nothing Then
                    cmDb.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
                End If
                If strEDISubjectHeaderSuffix Is Nothing Then
                    cmDb.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
                End If
                If strRollRefReference Is Nothing Then
                    cmDb.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
                End If
                If strRollRefEDIEmail Is Nothing Then
                    cmDb.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
                End If
                If intRollReferenceInterface Is Nothing Then
                    cmDb.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
                End If
                If strPOEDIReference Is Nothing Then
                    cmDb.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
                End If
                If strPOEDIEmail Is Nothing Then
                    cmDb.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
                End If
                If intPOEDIInterfaceOut Is Nothing Then
                    cmDb.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
                End If
                If intPOEDIInterfaceIn Is Nothing Then
                    cmDb.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
                End If
                If strPOEDIReferenceReturn Is Nothing Then
                    cmDb.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
                End If
                If strPOEDIEmailReturn Is Nothing Then
                    cmDb.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
                End If
                If intFacilityID Is Nothing Then
                    cmDb.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
                End If
                ' As above, a Nothing IsEstimateSupplier stores NULL, not 0.
                If blnIsEstimateSupplier Is Nothing Then
                    cmDb.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
                Else
                    cmDb.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
                End If

                ' The affected-row count is not returned. The only success signal is that no
                ' exception was thrown.
                cmDb.ExecuteNonQuery()

            End Using

        Catch ex As Threading.ThreadAbortException
            ' A thread abort is not wrapped, so callers can still tell it apart from an insert
            ' failure.
            Throw
        Catch ex As Exception
            ' The message text matches the Function overload, so a log entry does not show which
            ' overload failed. The inner exception carries the driver's details.
            Throw New ApplicationException("clsDbSMSupplier.Insert: Error inserting record to table ""Supplier"": " + ex.Message, ex)
        End Try

    End Sub

End Class
