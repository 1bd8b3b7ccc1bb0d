Imports System.Data.SqlClient


Imports System.Web

Imports x2 = Valtatia.AI.Manager

Partial Friend NotInheritable Class clsDbDataSyncs

#Region "Select Methods"

  ''' <summary>
  ''' Reads a record from the table.
  ''' Returns nothing if the record is not found.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <returns>The matching data row or null if it was not found.</returns>
  Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbDataSyncs.clsDrDataSyncs

    Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing

    Try

      Dim strSQL As String
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          Using dtSelect As New clsDbDataSyncs.clsDtDataSyncs()

            daSelect.Fill(dtSelect)

            ' With no WHERE and no ORDER BY this is the first row of the whole table, and the
            ' query does not fix which row comes first.
            If dtSelect.Rows.Count > 0 Then
              drReturn = dtSelect.Rows(0)
            End If

          End Using

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      ' ThreadAbortException is rethrown as is, so it is not wrapped in ApplicationException like
      ' other errors.
      Throw
    Catch ex As Exception
      ' Any other error is wrapped: its message is appended to this one and the original is kept
      ' as InnerException.
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataRow: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return drReturn

  End Function ' GetDataRow

  ''' <summary>
  ''' Reads a record from the table.
  ''' Returns NULL if the record is not found.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The matching data row or null if it was not found.</returns>
  Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, _
                                    ByVal stTransaction As SqlTransaction, _
                                    ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDrDataSyncs

    Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing

    Try

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        ' A leading '@' is required because the same name is both the placeholder in the SQL and,
        ' without its '@', the column name.
        If spParam.ParameterName.StartsWith("@") = False Then
          ' This throw is inside the Try, so the catch below wraps it in a second
          ' ApplicationException whose message begins with the method prefix.
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          ' The parameter name minus its '@' becomes the column name, so it must match a column of
          ' DataSyncs. For example, "@InterfaceID" yields "[InterfaceID] = @InterfaceID". Trim
          ' strips '@' from both ends, so a trailing '@' is dropped from the column name too.
          arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
        End If
      Next

      ' With no parameters no WHERE is added and every row is read. Several conditions are joined
      ' with AND, e.g. "WHERE [InterfaceID] = @InterfaceID AND [IsFailed] = @IsFailed".
      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        ' The caller's own SqlParameter objects are attached to this command; ADO.NET allows a
        ' parameter in only one command's collection at a time.
        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          Using dtSelect As New clsDbDataSyncs.clsDtDataSyncs()

            daSelect.Fill(dtSelect)

            ' When several rows match, only the first is returned, and without ORDER BY which one
            ' is first is not fixed.
            If dtSelect.Rows.Count > 0 Then
              drReturn = dtSelect.Rows(0)
            End If

          End Using

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataRow: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return drReturn

  End Function ' GetDataRow

  ''' <summary>
  ''' Reads a record from the table.
  ''' Returns NULL if the record is not found.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The matching data row or null if it was not found.</returns>
  Friend Shared Function GetDataRowLike(ByVal scConnection As SqlConnection, _
                                        ByVal stTransaction As SqlTransaction, _
                                        ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDrDataSyncs

    ' Works like the parameter overload of GetDataRow, except that string-valued parameters are
    ' matched with LIKE instead of =.
    Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing

    Try

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          ' String values are compared with LIKE, so the caller supplies any wildcards. For
          ' example, "@ObjectDataKey" set to "INV%" matches every key starting with INV. Values of
          ' any other type, including Nothing and DBNull, use = instead.
          If TypeOf (spParam.Value) Is String Then
            arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] LIKE " + spParam.ParameterName)
          Else
            ' With =, a DBNull value matches no row under the server's default ANSI_NULLS setting.
            arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
          End If
        End If
      Next

      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          Using dtSelect As New clsDbDataSyncs.clsDtDataSyncs()

            daSelect.Fill(dtSelect)

            If dtSelect.Rows.Count > 0 Then
              drReturn = dtSelect.Rows(0)
            End If

          End Using

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataRow: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return drReturn

  End Function ' GetDataRowLike

  ''' <summary>
  ''' Reads a record from the table.
  ''' Returns nothing if the record is not found.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <returns>The matching data row or null if it was not found.</returns>
  Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection, _
                             ByVal stTransaction As SqlTransaction, _
                             ByVal guidID As System.Guid) As clsDbDataSyncs.clsDrDataSyncs
    Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing
    Try

      Dim strSQL As String
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        ' AddWithValue with a Guid sends the value as uniqueidentifier.
        cmdSelect.Parameters.AddWithValue("@ID", guidID)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          Using dtSelect As New clsDbDataSyncs.clsDtDataSyncs()

            daSelect.Fill(dtSelect)

            ' Nothing is returned when no row has this ID.
            If dtSelect.Rows.Count > 0 Then
              drReturn = dtSelect.Rows(0)
            End If

          End Using

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataRow: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try
    Return drReturn

  End Function ' GetDataRow


#End Region ' Select Methods

#Region "Select DataTable Methods"

  ''' <summary>
  ''' Reads the entire table into the dtSelect data table, unsorted
  ''' if no order sort order is specified.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <returns>The populated data table.</returns>
  Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbDataSyncs.clsDtDataSyncs

    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

    Try

      Dim strSQL As String
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          ' Fill adds no rows when the table is empty, so an empty table is returned, never
          ' Nothing.
          daSelect.Fill(dtReturn)

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads the entire table into the dtSelect data table, sorted
  ''' by the given sort order.
  ''' </summary>
  ''' <param name="strOrderBy">Sort order.</param>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <returns>The populated data table.</returns>
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDbDataSyncs.clsDtDataSyncs

    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

    Try

      If strOrderBy IsNot Nothing AndAlso (strOrderBy.Contains(";") OrElse strOrderBy.Contains("--") OrElse strOrderBy.Contains("/*")) Then
        Throw New System.ApplicationException("Invalid sort order: " + strOrderBy)
      End If

      Dim strSQL As String
      ' When strOrderBy is Nothing, the check above is skipped and the SQL ends in "ORDER BY "
      ' with nothing after it. The server rejects that, and the error comes back wrapped by the
      ' catch below.
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] ORDER BY " + strOrderBy

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads a set of records from the table, unsorted
  ''' if no order sort order is specified.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The populated data table.</returns>  
  Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
                             ByVal stTransaction As SqlTransaction, _
                             ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

    ' Same filter building as the parameter overload of GetDataRow, but every matching row is
    ' returned.
    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

    Try

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
        End If
      Next

      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads a set of records from the table, sorted
  ''' if a sort order is specified.
  ''' </summary>
  ''' <param name="strOrderBy">Sort order.</param>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The populated data table.</returns>  
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
                                 ByVal scConnection As SqlConnection, _
                                 ByVal stTransaction As SqlTransaction, _
                                 ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

    ' Combines the equality filter of GetDataTable with a caller-given sort; the sort text gets
    ' the same check as in GetDataTableSort.
    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

    Try

      If strOrderBy IsNot Nothing AndAlso (strOrderBy.Contains(";") OrElse strOrderBy.Contains("--") OrElse strOrderBy.Contains("/*")) Then
        Throw New System.ApplicationException("Invalid sort order: " + strOrderBy)
      End If

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
        End If
      Next

      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      ' ORDER BY must follow the WHERE clause. A Nothing sort order leaves ORDER BY empty here as
      ' well.
      strSQL += " ORDER BY " + strOrderBy

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads a set of records from the table, unsorted
  ''' if no order sort order is specified.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The populated data table.</returns>  
  Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, _
                                          ByVal stTransaction As SqlTransaction, _
                                          ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

    ' Every matching row is returned, with strings compared by LIKE as in GetDataRowLike.
    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

    Try

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          ' Several string patterns are combined with AND, so a row must match all of them.
          If TypeOf (spParam.Value) Is String Then
            arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] LIKE " + spParam.ParameterName)
          Else
            arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
          End If
        End If
      Next

      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads a set of records from the table, sorted
  ''' if a sort order is specified.
  ''' </summary>
  ''' <param name="strOrderBy">Sort order.</param>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The populated data table.</returns> 
  Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, _
                                     ByVal scConnection As SqlConnection, _
                                     ByVal stTransaction As SqlTransaction, _
                                     ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

    ' Same LIKE-for-strings filter as GetDataTableLike, followed by the caller's sort text.
    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

    Try

      If strOrderBy IsNot Nothing AndAlso (strOrderBy.Contains(";") OrElse strOrderBy.Contains("--") OrElse strOrderBy.Contains("/*")) Then
        Throw New System.ApplicationException("Invalid sort order: " + strOrderBy)
      End If

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          If TypeOf (spParam.Value) Is String Then
            arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] LIKE " + spParam.ParameterName)
          Else
            arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
          End If
        End If
      Next

      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      ' The sort text is appended after the LIKE conditions and passes only the check made at the
      ' top of this method.
      strSQL += " ORDER BY " + strOrderBy

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads a single record from the table by primary key, unsorted
  ''' if no order sort order is specified.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="guidID">The ID value.</param>
  ''' <returns>The populated data table.</returns>  
  Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, _
                             ByVal stTransaction As SqlTransaction, _
                             ByVal guidID As System.Guid) As clsDbDataSyncs.clsDtDataSyncs

    ' Returns a table holding the row with this ID, or an empty table when there is none.
    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs
    Try
      Dim strSQL As String
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID"

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddWithValue("@ID", guidID)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

  ''' <summary>
  ''' Reads a single record from the table by primary key, sorted
  ''' if a sort order is specified.
  ''' </summary>
  ''' <param name="strOrderBy">Sort order.</param>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="guidID">The ID value.</param>
  ''' <returns>The populated data table.</returns>  
  Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, _
                                 ByVal scConnection As SqlConnection, _
                                 ByVal stTransaction As SqlTransaction, _
                                 ByVal guidID As System.Guid) As clsDbDataSyncs.clsDtDataSyncs

    Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs
    Try
      ' The sort is applied only to the rows whose ID matches @ID.
      If strOrderBy IsNot Nothing AndAlso (strOrderBy.Contains(";") OrElse strOrderBy.Contains("--") OrElse strOrderBy.Contains("/*")) Then
        Throw New System.ApplicationException("Invalid sort order: " + strOrderBy)
      End If

      Dim strSQL As String
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] WHERE [ID] = @ID ORDER BY " + strOrderBy

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddWithValue("@ID", guidID)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dtReturn = New clsDbDataSyncs.clsDtDataSyncs()

          daSelect.Fill(dtReturn)

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataTable: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dtReturn

  End Function ' GetDataTable

#End Region ' SelectDataTable Methods

#Region "Select DataSet Methods"

  ''' <summary>
  ''' Reads the entire table into the dsSelect data set, unsorted
  ''' if no order sort order is specified.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <returns>The populated data set.</returns>  
  Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsDataSyncs

    Dim dsReturn As clsDsDataSyncs

    Try

      Dim strSQL As String
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dsReturn = New clsDsDataSyncs()

          ' Fill puts the rows into the data set table named DataSyncs, creating a table of that
          ' name if the data set has none.
          daSelect.Fill(dsReturn, "DataSyncs")

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataSet: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dsReturn

  End Function ' GetDataSet

  ''' <summary>
  ''' Reads the entire table into the dsSelect data set, sorted
  ''' by the given sort order.
  ''' </summary>
  ''' <param name="strOrderBy">Sort order.</param>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <returns>The populated data set.</returns>  
  Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsDataSyncs

    Dim dsReturn As clsDsDataSyncs

    Try

      If strOrderBy IsNot Nothing AndAlso (strOrderBy.Contains(";") OrElse strOrderBy.Contains("--") OrElse strOrderBy.Contains("/*")) Then
        Throw New System.ApplicationException("Invalid sort order: " + strOrderBy)
      End If

      Dim strSQL As String
      ' Same check and the same Nothing case as GetDataTableSort, but the result goes into a data
      ' set.
      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs] ORDER BY " + strOrderBy

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dsReturn = New clsDsDataSyncs()

          daSelect.Fill(dsReturn, "DataSyncs")

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataSet: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dsReturn

  End Function ' GetDataSet

  ''' <summary>
  ''' Reads a set of records from the table, unsorted
  ''' if no order sort order is specified.
  ''' </summary>
  ''' <param name="scConnection">The SQL connection object.</param>
  ''' <param name="stTransaction">The SQL transaction object.</param>
  ''' <param name="aspParams">Parameters for the Select.</param>
  ''' <returns>The populated data set.</returns>  
  Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                           ByVal stTransaction As SqlTransaction, _
                           ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs

    ' Same equality filter as GetDataTable, with the result placed in a data set.
    Dim dsReturn As clsDsDataSyncs

    Try

      Dim strSQL As String
      Dim arsWhereCondition As New List(Of String)

      strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData], [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID] FROM [DataSyncs]"

      For Each spParam As SqlParameter In aspParams
        If spParam.ParameterName.StartsWith("@") = False Then
          Throw New System.ApplicationException("Parameter name missing leading '@'. Parameter: " + spParam.ParameterName)
        Else
          arsWhereCondition.Add("[" + spParam.ParameterName.Trim(New Char() {CChar("@")}) + "] = " + spParam.ParameterName)
        End If
      Next

      If arsWhereCondition.Count > 0 Then
        strSQL += " WHERE " + Join(arsWhereCondition.ToArray, " AND ")
      End If

      Using cmdSelect As New SqlCommand(strSQL, scConnection, stTransaction)

        cmdSelect.Parameters.AddRange(aspParams)

        Using daSelect As New SqlDataAdapter(cmdSelect)

          dsReturn = New clsDsDataSyncs()

          ' The same table name is used as in the other GetDataSet methods, so the rows always
          ' land in Tables("DataSyncs").
          daSelect.Fill(dsReturn, "DataSyncs")

        End Using

      End Using

    Catch ex As System.Threading.ThreadAbortException
      Throw
    Catch ex As Exception
      Throw New System.ApplicationException _
       ("clsDbDataSyncs.GetDataSet: Error retrieving data from table " & _
        """DataSyncs"": " + ex.Message, ex)
    End Try

    Return dsReturn

  End Function ' GetDataSet

#End Region ' SelectDataSet Methods

End Class ' clsDbDataSyncs
