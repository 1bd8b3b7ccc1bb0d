' Reads and writes rows of the Supplier table through ADO.NET for the partial class
' clsDbSMSupplier. Writes run on a connection and transaction that the caller supplies. They
' either replace every column of one row or set only the columns named by a SqlParameter array.
' Reads fill the typed table clsDtSMSupplier through a SqlDataAdapter and return either that table
' or its first row as clsDrSMSupplier. The ParamArray overloads turn each parameter name, minus
' its '@', into a bracketed column name, so parameter names double as column names. Every method
' rethrows ThreadAbortException unchanged and wraps any other failure in an ApplicationException
' that keeps the original as its inner exception.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Valtatia.AI.API

Partial Friend NotInheritable Class clsDbSMSupplier

#Region "Commands"
#Region "Update"
  ''' <summary>
  ''' Replaces every column of the Supplier row whose SupplierID is intSupplierID with the values
  ''' passed, so callers must supply the complete record, including the audit and Version fields,
  ''' not just the fields they changed. It runs on scConnection inside stTransaction, so the
  ''' connection must already be open and the write commits or rolls back with the caller's
  ''' transaction.
  ''' </summary>
  Friend Shared Sub Update(ByVal scConnection As SqlConnection, _
                           ByVal stTransaction As SqlTransaction, _
                           ByVal intSupplierID As Integer, _
                           ByVal strName As String, _
                           ByVal intSupplierTypeID As Integer?, _
                           ByVal intCurrencyID As Integer, _
                           ByVal strExternalReference As String, _
                           ByVal intTaxCodeID As Integer?, _
                           ByVal strCreatedBy As String, _
                           ByVal dtCreatedOn As Date?, _
                           ByVal strUpdatedBy As String, _
                           ByVal dtUpdatedOn As Date?, _
                           ByVal bytSystem As Byte, _
                           ByVal bytSystemKey As Byte, _
                           ByVal intVersion As Int32, _
                           ByVal intPaymentTermsID As Integer?, _
                           ByVal blnIsMill As Boolean, _
                           ByVal blnIsTransport As Boolean, _
                           ByVal intEDIFileFormat As Integer?, _
                           ByVal strEDIReference As String, _
                           ByVal strEDIEMail As String, _
                           ByVal strEDISubjectHeaderSuffix As String, _
                           ByVal strRollRefReference As String, _
                           ByVal strRollRefEDIEmail As String, _
                           ByVal intRollReferenceInterface As Integer?, _
                           ByVal strPOEDIReference As String, _
                           ByVal strPOEDIEmail As String, _
                           ByVal intPOEDIInterfaceOut As Integer?, _
                           ByVal intPOEDIInterfaceIn As Integer?, _
                           ByVal strPOEDIReferenceReturn As String, _
                           ByVal strPOEDIEmailReturn As String, _
                           ByVal intFacilityID As Integer?, _
                           ByVal blnIsEstimateSupplier As Boolean?)

    Try
      ' The WHERE clause is the only filter, so only the row with the given SupplierID is
      ' targeted. A Nullable argument left as Nothing clears its column to NULL rather than
      ' keeping the stored value; for example intTaxCodeID = Nothing writes TaxCodeID = NULL.
      Dim strSQL As String = "UPDATE [Supplier] SET " & _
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

      ' Binding stTransaction is required when scConnection has a pending local transaction,
      ' because SqlClient refuses to execute a command on such a connection without it; Nothing is
      ' accepted only when no transaction is open.
      Using cmdUpdate As New SqlCommand(strSQL, scConnection, stTransaction)
        cmdUpdate.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID
        ' strName is bound without a Nothing check: a SqlParameter whose Value is Nothing is
        ' treated as not supplied, so a Nothing name makes ExecuteNonQuery fail, and that failure
        ' reaches the caller as the wrapped ApplicationException below.
        cmdUpdate.Parameters.Add("@Name", SqlDbType.NVarChar).Value = strName
        ' An absent optional value is mapped to DBNull.Value because only DBNull.Value sends SQL
        ' NULL; leaving Value as Nothing would drop the parameter from the call. The same If/Else
        ' shape repeats for every Nullable or String argument below.
        If intSupplierTypeID Is Nothing Then
          cmdUpdate.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@SupplierTypeID", SqlDbType.Int).Value = intSupplierTypeID
        End If
        cmdUpdate.Parameters.Add("@CurrencyID", SqlDbType.Int).Value = intCurrencyID
        If strExternalReference Is Nothing Then
          cmdUpdate.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = strExternalReference
        End If
        If intTaxCodeID Is Nothing Then
          cmdUpdate.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@TaxCodeID", SqlDbType.Int).Value = intTaxCodeID
        End If
        ' CreatedBy and CreatedOn are overwritten on every call too, so passing Nothing here
        ' erases the stored creation details instead of preserving them.
        If strCreatedBy Is Nothing Then
          cmdUpdate.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@CreatedBy", SqlDbType.NVarChar).Value = strCreatedBy
        End If
        If dtCreatedOn Is Nothing Then
          cmdUpdate.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@CreatedOn", SqlDbType.DateTime).Value = dtCreatedOn
        End If
        If strUpdatedBy Is Nothing Then
          cmdUpdate.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@UpdatedBy", SqlDbType.NVarChar).Value = strUpdatedBy
        End If
        If dtUpdatedOn Is Nothing Then
          cmdUpdate.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@UpdatedOn", SqlDbType.DateTime).Value = dtUpdatedOn
        End If
        ' System and SystemKey are Byte values sent as TinyInt, which holds the same 0 to 255
        ' range, so no conversion or range check is needed.
        cmdUpdate.Parameters.Add("@System", SqlDbType.TinyInt).Value = bytSystem
        cmdUpdate.Parameters.Add("@SystemKey", SqlDbType.TinyInt).Value = bytSystemKey
        ' Version is written exactly as passed and does not appear in the WHERE clause, so this
        ' statement makes no comparison against the stored version; any increment has to be done
        ' by the caller.
        cmdUpdate.Parameters.Add("@Version", SqlDbType.Int).Value = intVersion
        If intPaymentTermsID Is Nothing Then
          cmdUpdate.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@PaymentTermsID", SqlDbType.Int).Value = intPaymentTermsID
        End If
        ' IsMill and IsTransport are plain Booleans and are always written as 0 or 1, while
        ' IsEstimateSupplier below is Boolean? and can also be set to NULL.
        cmdUpdate.Parameters.Add("@IsMill", SqlDbType.Bit).Value = blnIsMill
        cmdUpdate.Parameters.Add("@IsTransport", SqlDbType.Bit).Value = blnIsTransport
        If intEDIFileFormat Is Nothing Then
          cmdUpdate.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@EDIFileFormat", SqlDbType.Int).Value = intEDIFileFormat
        End If
        If strEDIReference Is Nothing Then
          cmdUpdate.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@EDIReference", SqlDbType.NVarChar).Value = strEDIReference
        End If
        If strEDIEMail Is Nothing Then
          cmdUpdate.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@EDIEMail", SqlDbType.NVarChar).Value = strEDIEMail
        End If
        If strEDISubjectHeaderSuffix Is Nothing Then
          cmdUpdate.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@EDISubjectHeaderSuffix", SqlDbType.NVarChar).Value = strEDISubjectHeaderSuffix
        End If
        If strRollRefReference Is Nothing Then
          cmdUpdate.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@RollRefReference", SqlDbType.NVarChar).Value = strRollRefReference
        End If
        If strRollRefEDIEmail Is Nothing Then
          cmdUpdate.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@RollRefEDIEmail", SqlDbType.NVarChar).Value = strRollRefEDIEmail
        End If
        If intRollReferenceInterface Is Nothing Then
          cmdUpdate.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@RollReferenceInterface", SqlDbType.Int).Value = intRollReferenceInterface
        End If
        If strPOEDIReference Is Nothing Then
          cmdUpdate.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@POEDIReference", SqlDbType.NVarChar).Value = strPOEDIReference
        End If
        If strPOEDIEmail Is Nothing Then
          cmdUpdate.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@POEDIEmail", SqlDbType.NVarChar).Value = strPOEDIEmail
        End If
        If intPOEDIInterfaceOut Is Nothing Then
          cmdUpdate.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@POEDIInterfaceOut", SqlDbType.Int).Value = intPOEDIInterfaceOut
        End If
        If intPOEDIInterfaceIn Is Nothing Then
          cmdUpdate.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@POEDIInterfaceIn", SqlDbType.Int).Value = intPOEDIInterfaceIn
        End If
        If strPOEDIReferenceReturn Is Nothing Then
          cmdUpdate.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@POEDIReferenceReturn", SqlDbType.NVarChar).Value = strPOEDIReferenceReturn
        End If
        If strPOEDIEmailReturn Is Nothing Then
          cmdUpdate.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@POEDIEmailReturn", SqlDbType.NVarChar).Value = strPOEDIEmailReturn
        End If
        If intFacilityID Is Nothing Then
          cmdUpdate.Parameters.Add("@FacilityID", SqlDbType.Int).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@FacilityID", SqlDbType.Int).Value = intFacilityID
        End If
        If blnIsEstimateSupplier Is Nothing Then
          cmdUpdate.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = DBNull.Value
        Else
          cmdUpdate.Parameters.Add("@IsEstimateSupplier", SqlDbType.Bit).Value = blnIsEstimateSupplier
        End If

        ' The affected-row count is discarded, so a SupplierID with no matching row updates
        ' nothing and raises no error.
        cmdUpdate.ExecuteNonQuery()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      ' ThreadAbortException is rethrown as is, so the general handler that follows does not turn
      ' the abort into an ordinary ApplicationException; the runtime would re-raise it at the end
      ' of the Catch anyway.
      Throw

    Catch ex As Exception
      ' Any other failure, including a parameter problem or a database error, is wrapped with the
      ' method name and table in the message. The original is kept as InnerException for callers
      ' that need the SqlException details.
      Throw New ApplicationException("clsDbSMSupplier.Update: Error updating record in table ""Supplier"": " & ex.Message, ex)

    End Try
  End Sub
  Friend Shared Sub Update(ByVal scConnection As SqlConnection, _
                         ByVal stTransaction As SqlTransaction, _
                         ByVal intSupplierID As Integer, _
                         ByVal ParamArray aspParams() As SqlParameter)

    Dim strSQL As String
    Dim aListItems As New List(Of String)

    Try
      ' All names are checked before the command is built, so one bad name aborts the whole update
      ' and nothing is sent; the throw happens inside Try and so reaches the caller wrapped in the
      ' Update error message.
      For Each p As SqlParameter In aspParams
        If p.ParameterName.StartsWith("@") = False Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & p.ParameterName)
        End If

        ' TrimStart removes only leading '@' characters, so a parameter named "@UpdatedBy" yields
        ' the assignment "[UpdatedBy] = @UpdatedBy"; the brackets allow column names that are
        ' reserved words, such as System.
        aListItems.Add("[" & p.ParameterName.TrimStart(New Char() {"@"c}) & "] = " & p.ParameterName)
      Next

      ' With @Name and @UpdatedOn passed, the statement becomes "UPDATE [Supplier] SET [Name] =
      ' @Name, [UpdatedOn] = @UpdatedOn WHERE [SupplierID] = @SupplierID". An empty array produces
      ' "SET  WHERE", which the server rejects, so at least one parameter is required.
      strSQL = "UPDATE [Supplier] SET " & String.Join(", ", aListItems.ToArray) & " WHERE [SupplierID] = @SupplierID"

      Using cmdUpdate As New SqlCommand(strSQL, scConnection, stTransaction)
        ' Add all parameters in the parameter array to the parameters collection for the command..
        cmdUpdate.Parameters.Add("@SupplierID", SqlDbType.Int).Value = intSupplierID
        ' AddRange takes the caller's own SqlParameter objects, so each must already carry its
        ' type and Value ready for sending. SqlClient refuses a parameter that still belongs to
        ' another command's collection, so pass parameter objects that are not attached elsewhere.
        cmdUpdate.Parameters.AddRange(aspParams)

        ' As in the full-record overload, the row count is ignored, so an unknown SupplierID looks
        ' the same as a successful update.
        cmdUpdate.ExecuteNonQuery()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.Update: Error updating record in table ""Supplier"": " & ex.Message, ex)

    End Try
  End Sub
#End Region

#Region "GetDataRow"
  ''' <summary>
  ''' Returns the first row of an unfiltered SELECT over Supplier, or Nothing when the table is
  ''' empty. Without ORDER BY the server may return rows in any order, so which supplier comes back
  ''' is not fixed.
  ''' </summary>
  Friend Shared Function GetDataRow() As clsDrSMSupplier
    Dim drRecord As clsDrSMSupplier = Nothing

    Try
      ' The same column list appears in every read method below, so a change to the Supplier
      ' columns needs the same edit in each of them.
      Dim strSQL As String = "SELECT " _
                             & "[SupplierID], " _
                             & "[Name], " _
                             & "[SupplierTypeID], " _
                             & "[CurrencyID], " _
                             & "[ExternalReference], " _
                             & "[TaxCodeID], " _
                             & "[CreatedBy], " _
                             & "[CreatedOn], " _
                             & "[UpdatedBy], " _
                             & "[UpdatedOn], " _
                             & "[System], " _
                             & "[SystemKey], " _
                             & "[Version], " _
                             & "[PaymentTermsID], " _
                             & "[IsMill], " _
                             & "[IsTransport], " _
                             & "[EDIFileFormat], " _
                             & "[EDIReference], " _
                             & "[EDIEMail], " _
                             & "[EDISubjectHeaderSuffix], " _
                             & "[RollRefReference], " _
                             & "[RollRefEDIEmail], " _
                             & "[RollReferenceInterface], " _
                             & "[POEDIReference], " _
                             & "[POEDIEmail], " _
                             & "[POEDIInterfaceOut], " _
                             & "[POEDIInterfaceIn], " _
                             & "[POEDIReferenceReturn], " _
                             & "[POEDIEmailReturn], " _
                             & "[FacilityID], " _
                             & "[IsEstimateSupplier] " _
                             & "FROM [Supplier]"

      ' Reads open their own connection from g_strConnectionStringBrivoRix. They therefore take no
      ' part in a transaction the caller holds for Update.
      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        ' Because the connection is opened before Fill, Fill leaves it open and the Close below
        ' ends it; on a closed connection, Fill would open and close it by itself.
        cnSelect.Open()
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          Using dasSelect As New SqlDataAdapter(cmdSelect)
            ' Fill matches result columns to clsDtSMSupplier's columns by name. Disposing the
            ' table at End Using does not remove its rows, so the row taken from it stays readable
            ' after this block.
            Using dtbRecords As New clsDbSMSupplier.clsDtSMSupplier
              dasSelect.Fill(dtbRecords)

              ' Only the first row is kept; an empty result leaves drRecord as Nothing, which is
              ' what callers receive for "not found".
              If dtbRecords.Rows.Count > 0 Then
                ' The cast requires the typed table to create its rows as clsDrSMSupplier;
                ' otherwise an InvalidCastException would surface as the wrapped GetDataRow error.
                drRecord = CType(dtbRecords.Rows(0), clsDbSMSupplier.clsDrSMSupplier)
              End If
            End Using
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      ' Connection, query and cast failures all end up here and are rethrown as
      ' ApplicationException with the original as InnerException. A failed read therefore never
      ' returns Nothing; Nothing means only that no row was found.
      Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    Return drRecord
  End Function
  Friend Shared Function GetDataRow(ParamArray aspParams() As SqlParameter) As clsDrSMSupplier
    Dim drRecord As clsDrSMSupplier = Nothing

    Try
      Dim strSQL As String
      Dim aListItems As New List(Of String)

      strSQL = "SELECT " _
                & "[SupplierID], " _
                & "[Name], " _
                & "[SupplierTypeID], " _
                & "[CurrencyID], " _
                & "[ExternalReference], " _
                & "[TaxCodeID], " _
                & "[CreatedBy], " _
                & "[CreatedOn], " _
                & "[UpdatedBy], " _
                & "[UpdatedOn], " _
                & "[System], " _
                & "[SystemKey], " _
                & "[Version], " _
                & "[PaymentTermsID], " _
                & "[IsMill], " _
                & "[IsTransport], " _
                & "[EDIFileFormat], " _
                & "[EDIReference], " _
                & "[EDIEMail], " _
                & "[EDISubjectHeaderSuffix], " _
                & "[RollRefReference], " _
                & "[RollRefEDIEmail], " _
                & "[RollReferenceInterface], " _
                & "[POEDIReference], " _
                & "[POEDIEmail], " _
                & "[POEDIInterfaceOut], " _
                & "[POEDIInterfaceIn], " _
                & "[POEDIReferenceReturn], " _
                & "[POEDIEmailReturn], " _
                & "[FacilityID], " _
                & "[IsEstimateSupplier] " _
                & "FROM [Supplier]"

      ' Names are validated one by one in array order, and the first name without '@' throws
      ' before the query runs.
      For Each p As SqlParameter In aspParams
        If Not p.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & p.ParameterName)
        End If

        ' Trim strips '@' from both ends of the name, so "@Name" becomes "[Name] = @Name". A
        ' parameter whose Value is DBNull.Value still produces an equality test, which under SQL
        ' Server's default ANSI_NULLS setting matches no row, so this filter cannot select NULL
        ' columns.
        aListItems.Add("[" & p.ParameterName.Trim(New Char() {"@"c}) & "] = " & p.ParameterName)
      Next

      ' With no parameters, no WHERE clause is added and the method behaves like the parameterless
      ' overload. A call written with no arguments binds to that parameterless overload, so this
      ' branch is reached when an empty array is passed explicitly.
      If aListItems.Count > 0 Then
        ' Join here is the Visual Basic Strings.Join; two parameters give, for example, "... FROM
        ' [Supplier] WHERE [CurrencyID] = @CurrencyID AND [IsMill] = @IsMill".
        strSQL = strSQL & " WHERE " & Join(aListItems.ToArray, " AND ")
      End If

      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        cnSelect.Open()
        ' The parameters are attached after the WHERE text is built from their names, so the SQL
        ' text and the parameter collection describe the same set.
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          ' Add all parameters in the parameter array to the parameters collection for the command..
          cmdSelect.Parameters.AddRange(aspParams)

          Using dasSelect As New SqlDataAdapter(cmdSelect)
            Using dtbRecords As New clsDbSMSupplier.clsDtSMSupplier
              dasSelect.Fill(dtbRecords)

              ' When several rows match, the first one in server order is returned and the rest
              ' are dropped; supply enough parameters to pin down a single supplier if a
              ' particular row is needed.
              If dtbRecords.Rows.Count > 0 Then
                drRecord = CType(dtbRecords.Rows(0), clsDbSMSupplier.clsDrSMSupplier)
              End If
            End Using
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    Return drRecord
  End Function
  Friend Shared Function GetDataRowLike(ParamArray aspParams() As SqlParameter) As clsDrSMSupplier
    Dim drRecord As clsDrSMSupplier = Nothing

    Try
      Dim strSQL As String
      Dim aListItems As New List(Of String)

      strSQL = "SELECT " _
                & "[SupplierID], " _
                & "[Name], " _
                & "[SupplierTypeID], " _
                & "[CurrencyID], " _
                & "[ExternalReference], " _
                & "[TaxCodeID], " _
                & "[CreatedBy], " _
                & "[CreatedOn], " _
                & "[UpdatedBy], " _
                & "[UpdatedOn], " _
                & "[System], " _
                & "[SystemKey], " _
                & "[Version], " _
                & "[PaymentTermsID], " _
                & "[IsMill], " _
                & "[IsTransport], " _
                & "[EDIFileFormat], " _
                & "[EDIReference], " _
                & "[EDIEMail], " _
                & "[EDISubjectHeaderSuffix], " _
                & "[RollRefReference], " _
                & "[RollRefEDIEmail], " _
                & "[RollReferenceInterface], " _
                & "[POEDIReference], " _
                & "[POEDIEmail], " _
                & "[POEDIInterfaceOut], " _
                & "[POEDIInterfaceIn], " _
                & "[POEDIReferenceReturn], " _
                & "[POEDIEmailReturn], " _
                & "[FacilityID], " _
                & "[IsEstimateSupplier] " _
                & "FROM [Supplier]"

      For Each p As SqlParameter In aspParams
        If Not p.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & p.ParameterName)
        ElseIf TypeOf p.Value Is String Then
          ' The choice rests on the runtime type of Value, not on SqlDbType. A String value
          ' without '%' or '_' makes LIKE require the whole column to match, much like equality,
          ' while '_' in the value matches any single character.
          aListItems.Add("[" & p.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & p.ParameterName)
        Else
          ' Numbers, dates, Booleans, Nothing and DBNull.Value take this branch and are compared
          ' with '='.
          aListItems.Add("[" & p.ParameterName.Trim(New Char() {"@"c}) & "] = " & p.ParameterName)
        End If
      Next

      ' With no parameters, the whole table is read and its first row returned, as in the
      ' parameterless GetDataRow.
      If aListItems.Count > 0 Then
        strSQL = strSQL & " WHERE " & Join(aListItems.ToArray, " AND ")
      End If

      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        cnSelect.Open()
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          ' Add all parameters in the parameter array to the parameters collection for the command..
          cmdSelect.Parameters.AddRange(aspParams)

          Using dasSelect As New SqlDataAdapter(cmdSelect)
            Using dtbRecords As New clsDbSMSupplier.clsDtSMSupplier
              dasSelect.Fill(dtbRecords)

              If dtbRecords.Rows.Count > 0 Then
                drRecord = CType(dtbRecords.Rows(0), clsDbSMSupplier.clsDrSMSupplier)
              End If
            End Using
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    Return drRecord
  End Function

  ''' <summary>
  ''' Looks up one supplier by its SupplierID and returns Nothing when no row has that ID; the ID
  ''' travels as a parameter and is never spliced into the SQL text.
  ''' </summary>
  Friend Shared Function GetDataRow(ByVal intSupplierID As Integer) As clsDrSMSupplier
    Dim drRecord As clsDrSMSupplier = Nothing

    Try
      Dim strSQL As String = "SELECT " _
                             & "[SupplierID], " _
                             & "[Name], " _
                             & "[SupplierTypeID], " _
                             & "[CurrencyID], " _
                             & "[ExternalReference], " _
                             & "[TaxCodeID], " _
                             & "[CreatedBy], " _
                             & "[CreatedOn], " _
                             & "[UpdatedBy], " _
                             & "[UpdatedOn], " _
                             & "[System], " _
                             & "[SystemKey], " _
                             & "[Version], " _
                             & "[PaymentTermsID], " _
                             & "[IsMill], " _
                             & "[IsTransport], " _
                             & "[EDIFileFormat], " _
                             & "[EDIReference], " _
                             & "[EDIEMail], " _
                             & "[EDISubjectHeaderSuffix], " _
                             & "[RollRefReference], " _
                             & "[RollRefEDIEmail], " _
                             & "[RollReferenceInterface], " _
                             & "[POEDIReference], " _
                             & "[POEDIEmail], " _
                             & "[POEDIInterfaceOut], " _
                             & "[POEDIInterfaceIn], " _
                             & "[POEDIReferenceReturn], " _
                             & "[POEDIEmailReturn], " _
                             & "[FacilityID], " _
                             & "[IsEstimateSupplier] " _
                             & "FROM [Supplier] WHERE [SupplierID] = @SupplierID"

      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        cnSelect.Open()
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          ' AddWithValue infers SqlDbType.Int from the Integer argument, matching the typed
          ' @SupplierID used by Update.
          cmdSelect.Parameters.AddWithValue("@SupplierID", intSupplierID)

          Using dasSelect As New SqlDataAdapter(cmdSelect)
            Using dtbRecords As New clsDbSMSupplier.clsDtSMSupplier
              dasSelect.Fill(dtbRecords)

              ' A missing ID gives zero rows, and the Nothing return is the only sign of it; no
              ' exception is raised for "not found".
              If dtbRecords.Rows.Count > 0 Then
                drRecord = CType(dtbRecords.Rows(0), clsDbSMSupplier.clsDrSMSupplier)
              End If
            End Using
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.GetDataRow: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    Return drRecord
  End Function

#End Region

#Region "GetDataTable"
  ''' <summary>
  ''' Returns every Supplier row in a new clsDtSMSupplier, in whatever order the server produces; an
  ''' empty Supplier table gives a table with no rows, not Nothing. The caller owns the returned
  ''' table, which is not disposed here.
  ''' </summary>
  Friend Shared Function GetDataTable() As clsDbSMSupplier.clsDtSMSupplier
    Dim dtbRecords As clsDbSMSupplier.clsDtSMSupplier

    Try
      Dim strSQL As String = "SELECT " _
                             & "[SupplierID], " _
                             & "[Name], " _
                             & "[SupplierTypeID], " _
                             & "[CurrencyID], " _
                             & "[ExternalReference], " _
                             & "[TaxCodeID], " _
                             & "[CreatedBy], " _
                             & "[CreatedOn], " _
                             & "[UpdatedBy], " _
                             & "[UpdatedOn], " _
                             & "[System], " _
                             & "[SystemKey], " _
                             & "[Version], " _
                             & "[PaymentTermsID], " _
                             & "[IsMill], " _
                             & "[IsTransport], " _
                             & "[EDIFileFormat], " _
                             & "[EDIReference], " _
                             & "[EDIEMail], " _
                             & "[EDISubjectHeaderSuffix], " _
                             & "[RollRefReference], " _
                             & "[RollRefEDIEmail], " _
                             & "[RollReferenceInterface], " _
                             & "[POEDIReference], " _
                             & "[POEDIEmail], " _
                             & "[POEDIInterfaceOut], " _
                             & "[POEDIInterfaceIn], " _
                             & "[POEDIReferenceReturn], " _
                             & "[POEDIEmailReturn], " _
                             & "[FacilityID], " _
                             & "[IsEstimateSupplier] " _
                             & "FROM [Supplier]"

      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        cnSelect.Open()
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          Using dasSelect As New SqlDataAdapter(cmdSelect)
            ' The table is created only after the connection has opened, so if Open fails no table
            ' exists. Any exception from here on is wrapped below, and no partly filled table
            ' reaches the caller.
            dtbRecords = New clsDbSMSupplier.clsDtSMSupplier

            dasSelect.Fill(dtbRecords)
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    Return dtbRecords
  End Function

  ''' <summary>
  ''' Returns all Supplier rows ordered by strOrderBy, which is appended as text after ORDER BY once
  ''' the check below passes. The check tests only shape, not meaning: a well-formed name that is
  ''' not a Supplier column, such as "Nme", passes here and then fails at the server, coming back as
  ''' the wrapped GetDataTable error.
  ''' </summary>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDbSMSupplier.clsDtSMSupplier
    Dim dtbRecords As clsDbSMSupplier.clsDtSMSupplier

    Try
      ' Only a comma-separated list of column names, each optionally bracketed or dotted and
      ' followed by ASC or DESC, is accepted, so "[Name] DESC, [SupplierID]" passes while text
      ' containing ';', '-', quotes, parentheses or further words is refused before any SQL is
      ' built. Nothing is turned into an empty string, which fails the pattern because at least
      ' one column is required, so a missing sort always throws.
      ' That exception is raised inside the Try and comes back out wrapped with the GetDataTable
      ' prefix.
      If Not Regex.IsMatch(If(strOrderBy, ""), "^\s*(?:\[[\w\s]+\]|\w+)(?:\.(?:\[[\w\s]+\]|\w+))*(?:\s+(?:ASC|DESC))?(?:\s*,\s*(?:\[[\w\s]+\]|\w+)(?:\.(?:\[[\w\s]+\]|\w+))*(?:\s+(?:ASC|DESC))?)*\s*$", RegexOptions.IgnoreCase) Then
        Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
      End If

      ' strOrderBy is concatenated exactly as received, so the order of the listed columns sets
      ' sort precedence. For example, "[Name], [SupplierID] DESC" sorts by name first and uses the
      ' ID, highest first, only to break ties.
      Dim strSQL As String = "SELECT " _
                             & "[SupplierID], " _
                             & "[Name], " _
                             & "[SupplierTypeID], " _
                             & "[CurrencyID], " _
                             & "[ExternalReference], " _
                             & "[TaxCodeID], " _
                             & "[CreatedBy], " _
                             & "[CreatedOn], " _
                             & "[UpdatedBy], " _
                             & "[UpdatedOn], " _
                             & "[System], " _
                             & "[SystemKey], " _
                             & "[Version], " _
                             & "[PaymentTermsID], " _
                             & "[IsMill], " _
                             & "[IsTransport], " _
                             & "[EDIFileFormat], " _
                             & "[EDIReference], " _
                             & "[EDIEMail], " _
                             & "[EDISubjectHeaderSuffix], " _
                             & "[RollRefReference], " _
                             & "[RollRefEDIEmail], " _
                             & "[RollReferenceInterface], " _
                             & "[POEDIReference], " _
                             & "[POEDIEmail], " _
                             & "[POEDIInterfaceOut], " _
                             & "[POEDIInterfaceIn], " _
                             & "[POEDIReferenceReturn], " _
                             & "[POEDIEmailReturn], " _
                             & "[FacilityID], " _
                             & "[IsEstimateSupplier] " _
                             & "FROM [Supplier] ORDER BY " & strOrderBy

      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        cnSelect.Open()
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          Using dasSelect As New SqlDataAdapter(cmdSelect)
            dtbRecords = New clsDbSMSupplier.clsDtSMSupplier

            ' Fill adds rows in the order the reader returns them, so the table's Rows collection
            ' keeps the ORDER BY sequence unless the caller re-sorts it.
            dasSelect.Fill(dtbRecords)
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    Return dtbRecords
  End Function

  Friend Shared Function GetDataTable(ParamArray aspParams() As SqlParameter) As clsDbSMSupplier.clsDtSMSupplier
    Dim dtbRecords As clsDbSMSupplier.clsDtSMSupplier

    Try
      Dim strSQL As String
      Dim aListItems As New List(Of String)

      strSQL = "SELECT " _
                & "[SupplierID], " _
                & "[Name], " _
                & "[SupplierTypeID], " _
                & "[CurrencyID], " _
                & "[ExternalReference], " _
                & "[TaxCodeID], " _
                & "[CreatedBy], " _
                & "[CreatedOn], " _
                & "[UpdatedBy], " _
                & "[UpdatedOn], " _
                & "[System], " _
                & "[SystemKey], " _
                & "[Version], " _
                & "[PaymentTermsID], " _
                & "[IsMill], " _
                & "[IsTransport], " _
                & "[EDIFileFormat], " _
                & "[EDIReference], " _
                & "[EDIEMail], " _
                & "[EDISubjectHeaderSuffix], " _
                & "[RollRefReference], " _
                & "[RollRefEDIEmail], " _
                & "[RollReferenceInterface], " _
                & "[POEDIReference], " _
                & "[POEDIEmail], " _
                & "[POEDIInterfaceOut], " _
                & "[POEDIInterfaceIn], " _
                & "[POEDIReferenceReturn], " _
                & "[POEDIEmailReturn], " _
                & "[FacilityID], " _
                & "[IsEstimateSupplier] " _
                & "FROM [Supplier]"

      For Each p As SqlParameter In aspParams
        If Not p.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & p.ParameterName)
        End If

        ' As in GetDataRow, the column name is the parameter name with '@' trimmed from both ends
        ' and wrapped in brackets, and a DBNull value yields an equality test that selects no
        ' rows.
        aListItems.Add("[" & p.ParameterName.Trim(New Char() {"@"c}) & "] = " & p.ParameterName)
      Next

      ' Without a WHERE clause, the result is the same as the parameterless GetDataTable.
      If aListItems.Count > 0 Then
        strSQL = strSQL & " WHERE " & Join(aListItems.ToArray, " AND ")
      End If

      Using cnSelect As New SqlConnection(g_strConnectionStringBrivoRix)
        cnSelect.Open()
        ' The caller's parameter objects join this command's collection, so each should be a
        ' SqlParameter that no other command still holds.
        Using cmdSelect As New SqlCommand(strSQL, cnSelect)
          ' Add all parameters in the parameter array to the parameters collection for the command..
          cmdSelect.Parameters.AddRange(aspParams)

          Using dasSelect As New SqlDataAdapter(cmdSelect)
            dtbRecords = New clsDbSMSupplier.clsDtSMSupplier

            dasSelect.Fill(dtbRecords)
          End Using
        End Using
        cnSelect.Close()
      End Using
    Catch exThreadAbort As Threading.ThreadAbortException
      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & ex.Message, ex)

    End Try

    ' Reached only when Fill succeeded, so the returned table is never Nothing; failures leave
    ' through the wrapped exception instead.
    Return dtbRecords
  End Function
#End Region
#End Region

End Class
