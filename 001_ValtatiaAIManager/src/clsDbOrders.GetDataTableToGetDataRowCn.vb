' Reads rows of the Orders table into the typed containers clsDtOrders, clsDsOrders and
' clsDrOrders. Every routine except GetDataRow opens its own SqlConnection from
' g_strConnectionString; GetDataRow runs on a connection the caller has already opened. All
' routines select the same ten columns. The filtered variants turn each passed SqlParameter into a
' WHERE condition on the column named by that parameter: the Like variants use LIKE for string
' values, and the Sort variants append an ORDER BY that CheckedOrderBy has first checked against
' the shared s_astrOrderColumns list. Failures come back as ApplicationException carrying the
' routine name and the original exception, except ThreadAbortException, which passes through
' unchanged.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient

#Disable Warning IDE1006 ' Naming Styles
Partial Friend NotInheritable Class clsDbOrders

#Region " Retrieval Routines "

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Retrieve records in a DataTable using one or more LIKE conditions
   ''' </summary>
   ''' <param name="aspParams">one or more SqlParams</param>
   ''' <remarks>
   ''' To retrieve all records in the table, call with no parameters
   ''' </remarks>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataTableLike(ParamArray aspParams As SqlParameter()) As clsDtOrders
      ' dt gets a value only when Fill is reached; the Return at the end runs only after the Try
      ' block completes, because both Catch branches throw.
      Dim dt As clsDtOrders
      Try
         ' Collects one condition per parameter; they are joined only after every parameter has
         ' passed the name check.
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            ' The parameter name does two jobs: the text after the '@' becomes the bracketed
            ' column name, and the full name is the SQL placeholder. Trim strips '@' from both
            ' ends, so '@CustomerName' yields [CustomerName]. A name that matches no column is not
            ' caught here; it fails only when the server runs the query, and it arrives wrapped by
            ' the Catch below.
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' The operator depends on the runtime type of Value. A String such as "Smi%" for
            ' @CustomerName gives "[CustomerName] LIKE @CustomerName", so the caller must supply
            ' any % or _ wildcards; without them LIKE behaves as an exact match. A Boolean True
            ' for @IsUploaded gives "[IsUploaded] = @IsUploaded".
            If TypeOf sp.Value Is String Then
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
            Else
               ' Only strings get a LIKE operator (wildcard), everything else is a '=' operator.
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            End If
         Next
         ' Conditions are joined with AND, so a row must satisfy every parameter. With an empty
         ' ParamArray the list stays empty, no WHERE is added, and every row is returned. Two
         ' parameters give "... FROM [Orders] WHERE [CustomerName] LIKE @CustomerName AND
         ' [IsUploaded] = @IsUploaded".
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            ' The connection is opened before Fill. SqlDataAdapter would otherwise open and close
            ' a closed connection by itself for the single fill.
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' The same SqlParameter objects the caller passed are attached here, so their names
               ' must match the placeholders built above. ADO.NET lets a parameter belong to only
               ' one parameter collection at a time, so each call needs its own parameter objects.
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ' The table is created inside the Using blocks, so a failure to open the
                  ' connection leaves dt unassigned and goes straight to the Catch.
                  dt = New clsDtOrders()
                  ' The cast picks the DataTable overload of Fill, which requires clsDtOrders to
                  ' derive from DataTable. The ten selected columns are loaded into that typed
                  ' table.
                  da.Fill(DirectCast(dt, DataTable))
               End Using
            End Using
            ' Close runs only on success; End Using still disposes and releases the connection
            ' when Fill throws.
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         ' Rethrown bare so the general Catch below does not wrap it; the runtime would raise it
         ' again at the end of any handler anyway.
         Throw

      Catch ex As Exception
         ' The routine name and table name are prefixed to the original message, and the original
         ' exception is kept as InnerException for the caller to inspect.
         Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return dt
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Retrieve records in a DataTable using one or more LIKE conditions
   ''' </summary>
   ''' <param name="aspParams">one or more SqlParams</param>
   ''' <remarks>
   ''' To retrieve all records in the table, call with no parameters
   ''' </remarks>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ParamArray aspParams As SqlParameter()) As clsDtOrders
      ' Same filter rules as GetDataTableLike, with an ORDER BY appended. strOrderBy comes first
      ' because a ParamArray must be the last parameter of a method.
      Dim dt As clsDtOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            ' Same '@' rule as the unsorted version; a bad name throws before any sort text is
            ' checked or any connection is opened.
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' String values get LIKE and all other types get '=', exactly as in GetDataTableLike.
            If TypeOf sp.Value Is String Then
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
            Else
               ' Only strings get a LIKE operator (wildcard), everything else is a '=' operator.
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            End If
         Next
         ' WHERE must come before ORDER BY in the statement, which is why the filter is appended
         ' before the sort clause.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")
         ' A column in ORDER BY cannot be a parameter placeholder, so the caller's text is spliced
         ' in after CheckedOrderBy accepts it. A null or empty sort string is rejected, so this
         ' overload always sorts. For example, "DateCreated DESC" yields "... WHERE [IsUploaded] =
         ' @IsUploaded ORDER BY DateCreated DESC".
         strSql &= " ORDER BY " & CheckedOrderBy(strOrderBy)

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' Parameters are added after the text is final; the placeholders in the WHERE
               ' clause are bound by name.
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  dt = New clsDtOrders()
                  ' Loads the filtered, ordered rows into a fresh typed table, so each call
                  ' returns an independent result.
                  da.Fill(DirectCast(dt, DataTable))
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         ' A rejected sort string also lands here, so the caller sees "Invalid sort order" inside
         ' this wrapped message.
         Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return dt
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataTable with one record
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataTable(ByVal guidID As Guid) As clsDtOrders
      ' Returns a typed table holding the rows whose ID equals guidID. When nothing matches, the
      ' table is empty rather than Nothing.
      Dim dt As clsDtOrders
      Try
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders] " & _
                               "WHERE [ID] = @ID"

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' AddWithValue infers the SQL type from the Guid argument, so @ID is sent as a
               ' uniqueidentifier value.
               cm.Parameters.AddWithValue("@ID", guidID)
               Using da As New SqlDataAdapter(cm)
                  dt = New clsDtOrders()
                  ' Unlike the filtered variants, the single fixed placeholder needs no name check
                  ' or WHERE assembly.
                  da.Fill(DirectCast(dt, DataTable))
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         ' Connection, query and fill errors are all reported through this one wrapped exception
         ' type.
         Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return dt
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataTable (sorted)
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDtOrders
      ' Filters on one ID like GetDataTable but also orders the result; the ordering only matters
      ' when more than one row shares that ID.
      Dim dt As clsDtOrders
      Try
         ' CheckedOrderBy runs while this string is being built, so an invalid sort string throws
         ' before any connection is opened.
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders] " & _
                               "WHERE [ID] = @ID " & _
                            "ORDER BY " & CheckedOrderBy(strOrderBy)

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' The only parameter is the ID; the sort text is part of the statement, not a
               ' parameter.
               cm.Parameters.AddWithValue("@ID", guidID)
               Using da As New SqlDataAdapter(cm)
                  dt = New clsDtOrders()
                  ' Fill appends to the empty table just created, so the result holds only this
                  ' query's rows.
                  da.Fill(DirectCast(dt, DataTable))
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataTable: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return dt
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with the table
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSet() As clsDsOrders
      ' Loads the whole table with no filter and no ORDER BY, so row order is whatever the server
      ' returns.
      Dim ds As clsDsOrders
      Try
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' The rows land in the DataSet's table named "Orders". The adapter creates a
                  ' table by that name if the set has none, so the name must match the typed set's
                  ' table for the typed columns to be used.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         ' DataSet routines share this message prefix, which differs from the DataTable routines'
         ' prefix.
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with the table (sorted)
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSetSort(ByVal strOrderBy As String) As clsDsOrders
      ' Returns every row, ordered by the validated sort string; an empty or null sort string
      ' throws.
      Dim ds As clsDsOrders
      Try
         ' "FROM [Orders] " keeps its trailing space so the appended "ORDER BY" stays separated
         ' from the table name.
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders] " & _
                            "ORDER BY " & CheckedOrderBy(strOrderBy)

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' Same table name "Orders" as in GetDataSet, so callers can read the result the
                  ' same way regardless of sorting.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with the table (filtered)
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSet(ParamArray aspParams() As SqlParameter) As clsDsOrders
      ' Filters with '=' for every parameter, whatever its value type, unlike the Like variants.
      Dim ds As clsDsOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            ' Because no LIKE is used here, a string value such as "Smi%" must equal the stored
            ' text exactly, including the % character. Use GetDataSetLike when wildcards are
            ' wanted.
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' Need to match param names to columns
            lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
         Next
         ' With no parameters the statement has no WHERE, so the result equals GetDataSet() with
         ' no arguments.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' Each placeholder in the assembled WHERE clause is matched by name to one of these
               ' same parameter objects.
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with the table (filtered and sorted)
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ParamArray aspParams() As SqlParameter) As clsDsOrders
      ' Combines the equality filtering of GetDataSet(ParamArray) with the validated ORDER BY of
      ' GetDataSetSort.
      Dim ds As clsDsOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            ' Each name must start with '@'; for example, "@CustomerID" filters on [CustomerID]
            ' with '='.
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' Need to match param names to columns
            lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
         Next
         ' Equality conditions joined by AND; an empty ParamArray leaves only the ORDER BY after
         ' FROM.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")
         ' Appended last so the statement reads SELECT ... FROM ... [WHERE ...] ORDER BY ...;
         ' CheckedOrderBy throws on invalid or empty text, and that error is wrapped by the Catch
         ' below.
         strSql &= " ORDER BY " & CheckedOrderBy(strOrderBy)

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' The parameters are bound after the statement text is complete; binding order does
               ' not affect name matching.
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with the table (filtered)
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSetLike(ParamArray aspParams() As SqlParameter) As clsDsOrders
      ' DataSet counterpart of GetDataTableLike: string values are matched with LIKE and all
      ' others with '='.
      Dim ds As clsDsOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' TypeOf is tested on the value object, so a DBNull or a Nothing value is not a String
            ' and falls to the '=' branch.
            If TypeOf sp.Value Is String Then
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
            Else
               ' Only strings get a LIKE operator (wildcard), everything else is a '=' operator.
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            End If
         Next
         ' All conditions must hold together; with no parameters the whole table is returned.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' The filtered rows go into the "Orders" table of a new typed set.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with the table (filtered and sorted)
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, ParamArray aspParams() As SqlParameter) As clsDsOrders
      ' LIKE filtering plus a validated ORDER BY; the sort string precedes the ParamArray because
      ' a ParamArray must come last.
      Dim ds As clsDsOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' For instance, "@Reference" with value "%X%" gives "[Reference] LIKE @Reference",
            ' matching any reference that contains X.
            If TypeOf sp.Value Is String Then
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
            Else
               ' Only strings get a LIKE operator (wildcard), everything else is a '=' operator.
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            End If
         Next
         ' A LIKE condition and an '=' condition can sit side by side, joined by AND.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")
         ' The sort is checked after the WHERE is built, so a bad parameter name is reported
         ' before a bad sort string.
         strSql &= " ORDER BY " & CheckedOrderBy(strOrderBy)

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' The result is both filtered and ordered, and stored in the set's "Orders"
                  ' table.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with one record
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSet(ByVal guidID As Guid) As clsDsOrders
      ' Same query as GetDataTable(guid), but the rows go into a typed DataSet rather than a lone
      ' DataTable. The set holds an empty "Orders" table when no row has that ID.
      Dim ds As clsDsOrders
      Try
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders] " & _
                               "WHERE [ID] = @ID"

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' The Guid is bound as a typed value, not pasted into the SQL text.
               cm.Parameters.AddWithValue("@ID", guidID)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with one record
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal guidID As Guid) As clsDsOrders
      ' Single-ID query as in GetDataSet(guid), with a validated ORDER BY added after the WHERE.
      Dim ds As clsDsOrders
      Try
         ' "WHERE [ID] = @ID " keeps its trailing space so "ORDER BY" does not run into the
         ' placeholder name.
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders] " & _
                               "WHERE [ID] = @ID " & _
                            "ORDER BY " & CheckedOrderBy(strOrderBy)

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               cm.Parameters.AddWithValue("@ID", guidID)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' The ordered rows are placed in the "Orders" table of the new set.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetDataSet: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with one record
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetRecord(ByVal guidID As Guid) As clsDsOrders
      ' Builds the same query and result as GetDataSet(guid); only the routine name in the error
      ' message differs. The returned set holds as many rows as share the ID, possibly none.
      Dim ds As clsDsOrders
      Try
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders] " & _
                               "WHERE [ID] = @ID"

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               ' AddWithValue sends the ID as a uniqueidentifier parameter.
               cm.Parameters.AddWithValue("@ID", guidID)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         ' The prefix names GetRecord, which tells this path apart from GetDataSet in logged
         ' errors.
         Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with one record by filtering on multiple fields
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetRecord(ParamArray aspParams() As SqlParameter) As clsDsOrders
      ' Equality filter over several columns, as in GetDataSet(ParamArray). Nothing here limits
      ' the result to one row; every row matching all the values is returned.
      Dim ds As clsDsOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            ' A name without '@' is rejected before the SQL is run; "@OrderNumber" filters on
            ' [OrderNumber].
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' Need to match param names to columns
            lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
         Next
         ' With no parameters the WHERE is omitted and the set receives every row in the table.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' The caller reads the matching rows from the set's "Orders" table.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Fill a DataSet with one record by filtering on multiple fields
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetRecordLike(ParamArray aspParams() As SqlParameter) As clsDsOrders
      ' LIKE variant of GetRecord(ParamArray): string values match as patterns and other types by
      ' equality. The number of rows returned is whatever matches.
      Dim ds As clsDsOrders
      Try
         Dim lstWhere As New List(Of String)
         Dim strSql As String
         Dim sp As SqlParameter

         '/----------------------------------------------------------------/
         '/ Compose SQL statement                                          /
         '/----------------------------------------------------------------/
         strSql = "SELECT [ID], " & _
                         "[CustomerID], " & _
                         "[OrderNumber], " & _
                         "[CustomerNumber], " & _
                         "[CustomerName], " & _
                         "[Reference], " & _
                         "[Comment], " & _
                         "[IsUploaded], " & _
                         "[DateCreated], " & _
                         "[DateUploaded] " & _
                  "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Assemble WHERE clause based on the search parameters          /
         '/----------------------------------------------------------------/
         For Each sp In aspParams
            If Not sp.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sp.ParameterName)
            ' A string value with no wildcard behaves as an equality test under LIKE; with "%" it
            ' can match many rows.
            If TypeOf sp.Value Is String Then
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] LIKE " & sp.ParameterName)
            Else
               ' Only strings get a LIKE operator (wildcard), everything else is a '=' operator.
               lstWhere.Add("[" & sp.ParameterName.Trim("@"c) & "] = " & sp.ParameterName)
            End If
         Next
         ' Joined by AND, so each added parameter narrows the result.
         If lstWhere.Count > 0 Then strSql &= " WHERE " & Join(lstWhere.ToArray, " AND ")

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using cm As New SqlCommand(strSql, cn)
               cm.Parameters.AddRange(aspParams)
               Using da As New SqlDataAdapter(cm)
                  ds = New clsDsOrders()
                  ' Rows matching all conditions are loaded into "Orders" in a new typed set.
                  da.Fill(DirectCast(ds, DataSet), "Orders")
               End Using
            End Using
            cn.Close()
         End Using

      Catch ex As Threading.ThreadAbortException
         Throw

      Catch ex As Exception
         Throw New ApplicationException("clsDbOrders.GetRecord: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      Return ds
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Retrieve a single record, returning a DataRow instead of a DataSet,
   ''' using a passed-in connection
   ''' </summary>
   ''' <param name="scConnection">Must be a pre-connected SqlConnection object</param>
   ''' <returns>
   ''' Nothing if no record found, else
   ''' a clsDrOrders object filled with one record
   ''' </returns>
   ''' -----------------------------------------------------------------------------
   Friend Shared Function GetDataRow(ByVal scConnection As SqlConnection) As clsDrOrders
      ' dr starts as Nothing, so it stays Nothing unless a row is found.
      Dim dr As clsDrOrders = Nothing
      Try
         ' The statement has no WHERE, so the row returned is the first of all rows in the order
         ' the server sends them.
         Dim strSql As String = "SELECT [ID], " & _
                                      "[CustomerID], " & _
                                      "[OrderNumber], " & _
                                      "[CustomerNumber], " & _
                                      "[CustomerName], " & _
                                      "[Reference], " & _
                                      "[Comment], " & _
                                      "[IsUploaded], " & _
                                      "[DateCreated], " & _
                                      "[DateUploaded] " & _
                                "FROM [Orders]"

         '/----------------------------------------------------------------/
         '/ Fetch the data                                                 /
         '/----------------------------------------------------------------/
         Using cm As New SqlCommand(strSql, scConnection)
            ' The command runs on the caller's connection, which this routine neither opens nor
            ' closes. Fill leaves an already-open connection open, so the caller keeps ownership
            ' and can reuse it afterwards.
            Using da As New SqlDataAdapter(cm)
               ' A temporary typed table receives the rows and is disposed at End Using, after the
               ' first row has been taken from it.
               Using dt As New clsDtOrders()
                  ' The DataTable overload of Fill is chosen by the cast, as in the other table
                  ' routines.
                  da.Fill(DirectCast(dt, DataTable))
                  ' Only the first row is kept; an empty table leaves dr as Nothing. The
                  ' DirectCast requires the typed table to produce clsDrOrders rows, otherwise the
                  ' cast throws and is wrapped below.
                  If dt.Rows.Count > 0 Then dr = DirectCast(dt.Rows(0), clsDrOrders)
               End Using
            End Using
         End Using

      Catch ex As Threading.ThreadAbortException
         ' Passed through unwrapped, matching every other routine here.
         Throw

      Catch ex As Exception
         ' Errors carry the GetDataRow name, including a failure caused by a connection that is
         ' closed or not usable.
         Throw New ApplicationException("clsDbOrders.GetDataRow: Error retrieving data from table ""Orders"": " & ex.Message, ex)
      End Try
      ' The caller must test for Nothing before using the row.
      Return dr
   End Function

   ''' -----------------------------------------------------------------------------
   ''' <summary>
   ''' Accept only known column names, each optionally followed by ASC or DESC,
   ''' as a sort order
   ''' </summary>
   ''' -----------------------------------------------------------------------------
   Private Shared ReadOnly s_astrOrderColumns As String() = {"ID", "CustomerID", "OrderNumber", "CustomerNumber", "CustomerName", "Reference", "Comment", "IsUploaded", "DateCreated", "DateUploaded"}

   ''' <summary>
   ''' Validates a sort string and returns it unchanged. The string is split on commas; each item
   ''' must be one or two space-separated words: a column name from s_astrOrderColumns, optionally
   ''' in square brackets, and optionally followed by ASC or DESC. Any failure throws, and nothing
   ''' is rewritten, so the caller's casing and brackets reach the SQL as given.
   ''' </summary>
   Private Shared Function CheckedOrderBy(ByVal strOrderBy As String) As String
      ' A null string is treated as "", and Split then yields one empty item, so null and empty
      ' input both fail the word-count test below. A trailing comma, as in "ID,", likewise
      ' produces an empty item and throws.
      For Each strItem As String In If(strOrderBy, "").Split(","c)
         ' Empty entries are dropped, so "ID   DESC" counts as two words, while "ID DESC X" has
         ' three and is rejected.
         Dim astrWords As String() = strItem.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
         ' Zero words means an empty item; more than two means extra text after the direction.
         ' Both are rejected with the full original string in the message.
         If astrWords.Length < 1 OrElse astrWords.Length > 2 Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
         Dim strColumn As String = astrWords(0)
         ' Only a pair of surrounding brackets is removed, so "[CustomerName]" is checked as
         ' "CustomerName". A lone "[ID" keeps its bracket and fails the lookup below.
         If strColumn.StartsWith("[") AndAlso strColumn.EndsWith("]") Then strColumn = strColumn.Substring(1, strColumn.Length - 2)
         ' The lookup ignores case, so "customername" passes. For example, "customername desc,
         ' [ID]" gives items "customername desc" and "[ID]", and both pass, while "Name ASC" fails
         ' because Name is not in the list.
         If Not s_astrOrderColumns.Contains(strColumn, StringComparer.OrdinalIgnoreCase) Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
         ' The second word, when present, must be ASC or DESC in any letter case; "ID DOWN"
         ' throws.
         If astrWords.Length = 2 AndAlso Not (String.Equals(astrWords(1), "ASC", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(astrWords(1), "DESC", StringComparison.OrdinalIgnoreCase)) Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
      Next
      ' The original text is returned rather than a rebuilt one, so the appended ORDER BY keeps
      ' exactly the spacing, brackets and casing the caller passed.
      Return strOrderBy
   End Function

#End Region

End Class
#Enable Warning IDE1006 ' Naming Styles
