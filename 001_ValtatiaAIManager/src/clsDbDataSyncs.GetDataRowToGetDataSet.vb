' Reads rows of the DataSyncs table into the typed row, table and data set classes nested in
' clsDbDataSyncs, with one method for each combination of result shape, filter kind and sort.
' Filters arrive as SqlParameter objects whose names, without the '@', are used as column names
' and joined with AND. The 'Like' variants compare string values with LIKE instead of '='. Sorting
' methods pass the caller's ORDER BY text through CheckDataSyncsOrderBy before concatenating it
' into the SQL. Each query method opens its own connection from
' mdlDeclaration.g_strConnectionString and wraps any failure except a thread abort in an
' ApplicationException.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbDataSyncs

#Region "Methods - Data Access"

    ''' <summary>
    ''' Checks caller-supplied ORDER BY text and returns it unchanged when every comma-separated
    ''' part passes, so the text can be concatenated into SQL. Column names cannot be sent as
    ''' SqlParameters, which is why this pattern check is used instead. Example: "DateCreated DESC,
    ''' [ID]" splits into "DateCreated DESC" and " [ID]". Both match after trimming, so the original
    ''' string is returned as is.
    ''' </summary>
    Private Shared Function CheckDataSyncsOrderBy(ByVal strOrderBy As String) As String

        ' Null or empty input means no chosen order, so a constant expression is returned that
        ' keeps the ORDER BY clause valid without sorting the rows.
        If String.IsNullOrEmpty(strOrderBy) Then
            Return "(SELECT NULL)"
        End If

        ' Each part may start with an optional DataSyncs or [DataSyncs] prefix followed by a dot.
        ' It must then name exactly one of the thirteen selected columns, optionally bracketed. It
        ' may end with whitespace and ASC or DESC. The ^ and $ anchors reject anything extra, such
        ' as a second expression or a trailing comment. Matching ignores case, so "datecreated
        ' desc" passes.
        Dim strPattern As String = "^(\[?DataSyncs\]?\.)?\[?(ID|InterfaceID|ObjectEventType|ObjectDataType|ObjectDataKey|XmlData|NoOfFailed|IsFailed|IsProcessed|DateCreated|DateFailed|DateProcessed|SyncedRefID)\]?(\s+(ASC|DESC))?$"

        ' Splitting on commas means a trailing comma yields an empty part, which fails the pattern
        ' because a column name is required. For example, "ID," throws. Only the parts are
        ' trimmed, and the untrimmed original is what gets returned.
        For Each strPart As String In strOrderBy.Split(","c)
            If Not Regex.IsMatch(strPart.Trim, strPattern, RegexOptions.IgnoreCase) Then
                ' Thrown before any SQL runs. Callers inside a Try then wrap this exception again
                ' in their own ApplicationException.
                Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            End If
        Next

        Return strOrderBy

    End Function

    ''' <summary>
    ''' Returns the first row whose columns equal all the given parameter values, or Nothing when no
    ''' row matches. There is no ORDER BY, so when several rows match, the row returned is whichever
    ''' the server sends first. With no parameters at all, the query has no WHERE clause and returns
    ''' the first row of the whole table.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDrDataSyncs

        Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                ' Every parameter name must start with '@' because the same name doubles as the
                ' column name and the SQL placeholder. This check sits inside the Try, so the
                ' Catch below rewraps it with the method prefix.
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    ' Trim strips '@' from both ends of the name. For example, "@IsProcessed"
                    ' yields "[IsProcessed] = @IsProcessed". The name is inserted into the SQL as
                    ' is, so it must match a real column of DataSyncs, or the server rejects the
                    ' query.
                    lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                End If
            Next

            If lstCriteria.Count > 0 Then
                ' Example: @IsFailed and @InterfaceID give " WHERE [IsFailed] = @IsFailed AND
                ' [InterfaceID] = @InterfaceID". When the list is empty, no WHERE is added and
                ' every row qualifies.
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    ' The caller's own SqlParameter objects are added to this command's
                    ' collection. ADO.NET refuses to add a parameter that already belongs to
                    ' another command's collection, so each call needs parameter objects not held
                    ' elsewhere.
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        Using dt As New clsDbDataSyncs.clsDtDataSyncs()
                            oSqlDa.Fill(dt)
                            ' An empty result leaves drReturn as Nothing. Callers must test for
                            ' Nothing rather than expect an exception.
                            If dt.Rows.Count > 0 Then
                                drReturn = dt.Rows(0)
                            End If
                        End Using
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            ' A thread abort is rethrown unchanged so that it is not disguised as an
            ' ApplicationException.
            Throw
        Catch ex As Exception
            ' Any other failure, including the name checks above, becomes an ApplicationException.
            ' Its message prefixes the method and table, and the original exception is kept as
            ' InnerException.
            Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return drReturn

    End Function

    ''' <summary>
    ''' Same as the parameter-based GetDataRow, except that string values are matched with LIKE. The
    ''' caller supplies any % or _ wildcards inside the value itself.
    ''' </summary>
    Friend Shared Function GetDataRowLike(ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDrDataSyncs

        Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    ' Only a value whose runtime type is String gets LIKE. For example,
                    ' @ObjectDataType = "Order%" becomes "[ObjectDataType] LIKE @ObjectDataType".
                    ' A Nothing, DBNull, Guid, Boolean or date value is not a String, so it falls
                    ' to the '=' branch. A string without wildcards behaves as an equality match.
                    If TypeOf aParam.Value Is String Then
                        lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aParam.ParameterName)
                    Else
                        lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                    End If
                End If
            Next

            If lstCriteria.Count > 0 Then
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        Using dt As New clsDbDataSyncs.clsDtDataSyncs()
                            oSqlDa.Fill(dt)
                            If dt.Rows.Count > 0 Then
                                drReturn = dt.Rows(0)
                            End If
                        End Using
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' The message names GetDataRow even though the failure came from this LIKE variant.
            Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return drReturn

    End Function

    ''' <summary>
    ''' Looks up a single row by its ID column and returns Nothing when no row has that ID. The ID
    ''' is sent as a parameter, so no text from the caller reaches the SQL.
    ''' </summary>
    Friend Shared Function GetDataRow(ByVal guidID As Guid) As clsDbDataSyncs.clsDrDataSyncs

        Dim drReturn As clsDbDataSyncs.clsDrDataSyncs = Nothing

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs] WHERE [ID] = @ID"

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    ' AddWithValue infers the SQL type from the Guid argument, so @ID is sent as a
                    ' uniqueidentifier.
                    oSqlCmd.Parameters.AddWithValue("@ID", guidID)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        Using dt As New clsDbDataSyncs.clsDtDataSyncs()
                            oSqlDa.Fill(dt)
                            If dt.Rows.Count > 0 Then
                                drReturn = dt.Rows(0)
                            End If
                        End Using
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataRow: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return drReturn

    End Function

    ''' <summary>
    ''' Returns every row of DataSyncs in server order. A table with no rows comes back as an empty
    ''' table, not Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable() As clsDbDataSyncs.clsDtDataSyncs

        ' The variable is assigned only inside the Try. Because both Catch blocks always throw,
        ' the Return line is reached only after a completed Fill.
        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Returns every row, sorted by the caller's ORDER BY text. Null or empty text yields rows in
    ''' server order.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String

            ' The sort text is validated and concatenated while the SQL string is being built,
            ' inside the Try. An invalid sort therefore surfaces as an ApplicationException
            ' prefixed with "clsDbDataSyncs.GetDataTable:". Example: passing "IsFailed DESC" ends
            ' the query with "FROM [DataSyncs] ORDER BY IsFailed DESC".
            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]" _
                & " ORDER BY " & CheckDataSyncsOrderBy(strOrderBy)

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Table form of the equality filter. It returns all matching rows, and an empty table when
    ''' none match. Passing no parameters returns the whole table, just like the parameterless
    ''' overload.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                End If
            Next

            If lstCriteria.Count > 0 Then
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Combines the equality filter with a validated sort. The sort text comes first because the
    ''' filter parameters are collected by the trailing ParamArray.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                End If
            Next

            If lstCriteria.Count > 0 Then
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            ' ORDER BY must follow the WHERE clause in SQL, so it is appended only after the
            ' criteria. For example, one @IsProcessed filter with "DateCreated" gives "... WHERE
            ' [IsProcessed] = @IsProcessed ORDER BY DateCreated".
            strSQL &= " ORDER BY " & CheckDataSyncsOrderBy(strOrderBy)

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Table form of the LIKE filter. It returns every row matching all criteria, with string
    ''' values compared by LIKE and all other values by '='.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    ' Whether a parameter becomes LIKE or '=' depends on its Value at call time,
                    ' not on its SqlDbType. A parameter typed as a string column but holding
                    ' DBNull therefore still uses '='.
                    If TypeOf aParam.Value Is String Then
                        lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aParam.ParameterName)
                    Else
                        lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                    End If
                End If
            Next

            If lstCriteria.Count > 0 Then
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Combines the LIKE filter with a validated sort. Criteria are built first, then the ORDER BY
    ''' text is appended after the WHERE clause.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal ParamArray aspParams() As SqlParameter) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    If TypeOf aParam.Value Is String Then
                        lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & aParam.ParameterName)
                    Else
                        lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                    End If
                End If
            Next

            If lstCriteria.Count > 0 Then
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            ' The sort is checked only after the parameter names have passed their check. With
            ' both a bad name and a bad sort, the name error is the one reported.
            strSQL &= " ORDER BY " & CheckDataSyncsOrderBy(strOrderBy)

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Same ID lookup as the Guid overload of GetDataRow, but it returns the matching rows as a
    ''' table. No match yields an empty table instead of Nothing.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal guidID As Guid) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs] WHERE [ID] = @ID"

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    ' Parameterised like the row lookup, so the Guid never enters the SQL text.
                    oSqlCmd.Parameters.AddWithValue("@ID", guidID)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDbDataSyncs.clsDtDataSyncs

        Dim dtReturn As clsDbDataSyncs.clsDtDataSyncs

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs] WHERE [ID] = @ID ORDER BY " & CheckDataSyncsOrderBy(strOrderBy)

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    oSqlCmd.Parameters.AddWithValue("@ID", guidID)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dtReturn = New clsDbDataSyncs.clsDtDataSyncs()
                        oSqlDa.Fill(dtReturn)
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataTable: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dtReturn

    End Function

    ''' <summary>
    ''' Returns every row inside a new clsDsDataSyncs data set rather than as a standalone table.
    ''' </summary>
    Friend Shared Function GetDataSet() As clsDsDataSyncs

        Dim dsReturn As clsDsDataSyncs

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dsReturn = New clsDsDataSyncs()
                        ' Fill with a table name loads the rows into the data set's table called
                        ' "DataSyncs" and creates that table if the data set lacks one. Code
                        ' reading the result must therefore use that name.
                        oSqlDa.Fill(dsReturn, "DataSyncs")
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dsReturn

    End Function

    ''' <summary>
    ''' Data set form of the sorted full-table read. Null or empty sort text leaves the rows in
    ''' server order.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsDataSyncs

        Dim dsReturn As clsDsDataSyncs

        Try

            Dim strSQL As String

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs] ORDER BY " & CheckDataSyncsOrderBy(strOrderBy)

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dsReturn = New clsDsDataSyncs()
                        ' The rows land in the "DataSyncs" table in the order the validated ORDER
                        ' BY produced.
                        oSqlDa.Fill(dsReturn, "DataSyncs")
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dsReturn

    End Function

    ''' <summary>
    ''' Data set form of the equality filter. Parameters follow the same '@'-prefixed column-name
    ''' rule as the other filtered methods, and no parameters means every row.
    ''' </summary>
    Friend Shared Function GetDataSet(ByVal ParamArray aspParams() As SqlParameter) As clsDsDataSyncs

        Dim dsReturn As clsDsDataSyncs

        Try

            Dim strSQL As String
            Dim lstCriteria As New List(Of String)

            strSQL = "SELECT [ID], [InterfaceID], [ObjectEventType], [ObjectDataType], [ObjectDataKey], [XmlData]," _
                & " [NoOfFailed], [IsFailed], [IsProcessed], [DateCreated], [DateFailed], [DateProcessed], [SyncedRefID]" _
                & " FROM [DataSyncs]"

            For Each aParam As SqlParameter In aspParams
                If Not aParam.ParameterName.StartsWith("@") Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & aParam.ParameterName)
                Else
                    lstCriteria.Add("[" & aParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & aParam.ParameterName)
                End If
            Next

            If lstCriteria.Count > 0 Then
                strSQL &= " WHERE " & Join(lstCriteria.ToArray, " AND ")
            End If

            Using oSqlCon As New SqlConnection(mdlDeclaration.g_strConnectionString)
                oSqlCon.Open()

                Using oSqlCmd As New SqlCommand(strSQL, oSqlCon)
                    ' Binds the caller's parameters to this command. They therefore cannot be
                    ' reused while they are still held by another command's collection.
                    oSqlCmd.Parameters.AddRange(aspParams)

                    Using oSqlDa As New SqlDataAdapter(oSqlCmd)
                        dsReturn = New clsDsDataSyncs()
                        oSqlDa.Fill(dsReturn, "DataSyncs")
                    End Using
                End Using

                oSqlCon.Close()
            End Using

        Catch ex As Threading.ThreadAbortException
            Throw
        Catch ex As Exception
            ' Failures from the name check, the connection or the Fill all arrive here. They are
            ' reported under the GetDataSet prefix with the original exception kept as
            ' InnerException.
            Throw New ApplicationException("clsDbDataSyncs.GetDataSet: Error retrieving data from table ""DataSyncs"": " & ex.Message, ex)
        End Try

        Return dsReturn

    End Function

#End Region

End Class
