' Writes customer rows to the SQL Server table Customers through parameterized ADO.NET commands:
' six Insert overloads each add one row, and Update rewrites every data column of the row with a
' given ID. The Insert overloads differ in two ways. The Functions create the Guid key here and
' return it, while the Subs take it from the caller. Each method also either opens and closes its
' own connection from g_strConnectionString, runs on an open connection the caller passes in, or
' runs on that connection inside the caller's transaction. Every method turns an argument that is
' Nothing into SQL NULL, passes any other value through unchanged, and rethrows every failure
' except a thread abort as an ApplicationException that carries the original as its inner
' exception. Methods that receive a connection neither open nor close it, so a caller can run
' several inserts on one connection or transaction and commit or roll them back together.
Partial Friend NotInheritable Class clsDbCustomers

#Region "INSERT"

    ''' <summary>
    ''' Inserts one customer row under a Guid created here and returns that Guid so the caller can
    ''' refer to the new row. It opens and disposes its own connection, so the insert commits by
    ''' itself and cannot be joined to work the caller is doing elsewhere. If any step fails, no
    ''' Guid is returned and the caller receives an ApplicationException instead.
    ''' </summary>
    Friend Shared Function Insert(ByVal strCustomerNumber As String, _
                                  ByVal strCompanyName As String, _
                                  ByVal strFirstName As String, _
                                  ByVal strLastName As String, _
                                  ByVal blnIsIndividual As Boolean?, _
                                  ByVal strAddress As String, _
                                  ByVal strSuburb As String, _
                                  ByVal strState As String, _
                                  ByVal strPostCode As String, _
                                  ByVal strCountry As String) As System.Guid

        ' Building the command, opening the connection and executing all sit inside this one Try,
        ' so connection, parameter and server errors all reach the same wrapping Catch at the end
        ' of the method.
        Try

            ' The column list and the VALUES list pair up by position: eleven columns and eleven
            ' parameters, in the same order. Each Insert overload declares its own copy of this
            ' text, so adding a column means editing both lists and adding a matching
            ' Parameters.Add in every one of them.
            Const INSERT_STATEMENT As String = "INSERT INTO [Customers] ([ID], " & _
                                                                           "[CustomerNumber], " & _
                                                                           "[CompanyName], " & _
                                                                           "[FirstName], " & _
                                                                           "[LastName], " & _
                                                                           "[IsIndividual], " & _
                                                                           "[Address], " & _
                                                                           "[Suburb], " & _
                                                                           "[State], " & _
                                                                           "[PostCode], " & _
                                                                           "[Country]) " & _
                                                                    "VALUES (@ID, " & _
                                                                            "@CustomerNumber, " & _
                                                                            "@CompanyName, " & _
                                                                            "@FirstName, " & _
                                                                            "@LastName, " & _
                                                                            "@IsIndividual, " & _
                                                                            "@Address, " & _
                                                                            "@Suburb, " & _
                                                                            "@State, " & _
                                                                            "@PostCode, " & _
                                                                            "@Country)"

            ' Assigning the implicit return variable first lets one value feed the @ID parameter
            ' below and also be returned. The key is made on the client, so no extra query is
            ' needed afterwards to learn the new row's ID.
            Insert = System.Guid.NewGuid

            ' The Using disposes the connection even when ExecuteNonQuery throws, so a failed
            ' insert does not leave the connection open.
            Using scConnection As New System.Data.SqlClient.SqlConnection( _
                        g_strConnectionString)

                ' A SqlCommand can only execute on an open connection. Opening it here, after the
                ' statement text is fixed, keeps it open only for this one command.
                scConnection.Open()

                ' No transaction is attached, so SQL Server runs the statement in autocommit mode
                ' and the row is permanent as soon as ExecuteNonQuery returns.
                Using scCommand As New System.Data.SqlClient.SqlCommand(INSERT_STATEMENT, _
                                                                        scConnection)

                    'Add parameters
                    scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                                Insert

                    ' SqlClient does not send a parameter whose Value is Nothing, and the
                    ' statement would then fail for lack of @CustomerNumber. DBNull.Value sends
                    ' SQL NULL instead. Each of the ten data arguments gets the same test.
                    If strCustomerNumber Is Nothing Then
                        ' For example, strCustomerNumber = Nothing stores NULL, while
                        ' strCustomerNumber = "" is not Nothing and takes the Else branch, which
                        ' stores an empty string. A caller who means "no value" must pass Nothing.
                        scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        ' NVarChar is given without a size, so SqlClient sizes the parameter from
                        ' the string's length. A string too long for the column makes the server
                        ' reject the statement, and that error returns through the Catch as an
                        ' ApplicationException.
                        scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                    strCustomerNumber
                    End If

                    ' No argument is checked against another, so any mix of company and personal
                    ' names, including all three as Nothing, is sent to the server as given.
                    If strCompanyName Is Nothing Then
                        scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                    strCompanyName
                    End If

                    ' Strings are not trimmed. A first name of "  " is stored with its spaces and
                    ' is not treated as missing.
                    If strFirstName Is Nothing Then
                        scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                    strFirstName
                    End If

                    ' Nothing here ties the name fields to blnIsIndividual. For example, True
                    ' together with a company name is written unchanged.
                    If strLastName Is Nothing Then
                        scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                    strLastName
                    End If

                    ' For a Boolean?, Is Nothing is true when no value is set. That case becomes a
                    ' NULL bit, which keeps "not known" distinct from False.
                    If blnIsIndividual Is Nothing Then
                        scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                    DBNull.Value
                    Else
                        ' When a value is present, boxing the Nullable yields a plain Boolean, so
                        ' True is stored as bit 1 and False as bit 0.
                        scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                    blnIsIndividual
                    End If

                    ' Address, Suburb, State, PostCode and Country are free text. No format or
                    ' length check is made, so whatever the caller typed reaches the server.
                    If strAddress Is Nothing Then
                        scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                    strAddress
                    End If

                    ' Suburb follows the same Nothing-to-NULL rule as the fields above it.
                    If strSuburb Is Nothing Then
                        scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                    strSuburb
                    End If

                    ' State is stored as text, not as a code looked up here, so "nsw" and "NSW"
                    ' are written as two different values.
                    If strState Is Nothing Then
                        scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                    strState
                    End If

                    ' PostCode is sent as NVarChar, not as a number, so leading zeros survive:
                    ' "0800" is stored as "0800", not as 800.
                    If strPostCode Is Nothing Then
                        scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                    strPostCode
                    End If

                    ' Both branches add @Country, and this matters: a parameter named in the
                    ' statement but never added makes the server reject the whole insert.
                    If strCountry Is Nothing Then
                        scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                    strCountry
                    End If

                    'Execute statement
                    scCommand.ExecuteNonQuery()

                End Using

                ' On success the connection is closed here. On failure the Using's Dispose closes
                ' it instead, so both paths release it.
                scConnection.Close()

            End Using

        Catch exThreadEx As System.Threading.ThreadAbortException
            ' A ThreadAbortException is rethrown unchanged so that an abort is not reported as an
            ' ApplicationException. Without this clause, the general Catch below would wrap it.
            Throw
        Catch exException As Exception
            ' Any other failure, such as an unreachable server, a bad connection string or a
            ' constraint error, is wrapped. The method and table name are put in front of the
            ' original message, and the original is kept as InnerException with its type and
            ' stack.
            Throw New ApplicationException( _
                        "clsDbCustomers.Insert: Error inserting " & _
                        "record to table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Function

    ''' <summary>
    ''' Same insert as the overload above, but the caller supplies the ID. This suits a caller who
    ''' needs the key before the row exists, for example to prepare related rows. The Guid is used
    ''' as given with no lookup first, so a clash with an existing row is reported only if the
    ''' server refuses it.
    ''' </summary>
    Friend Shared Sub Insert(ByVal guidID As System.Guid, _
                             ByVal strCustomerNumber As String, _
                             ByVal strCompanyName As String, _
                             ByVal strFirstName As String, _
                             ByVal strLastName As String, _
                             ByVal blnIsIndividual As Boolean?, _
                             ByVal strAddress As String, _
                             ByVal strSuburb As String, _
                             ByVal strState As String, _
                             ByVal strPostCode As String, _
                             ByVal strCountry As String)

        ' The whole operation is again inside one Try, so this Sub reports failures the same way
        ' as the Guid-returning overload.
        Try

            ' The statement text matches the other Insert overloads exactly; only the source of
            ' @ID's value differs.
            Const INSERT_STATEMENT As String = "INSERT INTO [Customers] ([ID], " & _
                                                                           "[CustomerNumber], " & _
                                                                           "[CompanyName], " & _
                                                                           "[FirstName], " & _
                                                                           "[LastName], " & _
                                                                           "[IsIndividual], " & _
                                                                           "[Address], " & _
                                                                           "[Suburb], " & _
                                                                           "[State], " & _
                                                                           "[PostCode], " & _
                                                                           "[Country]) " & _
                                                                    "VALUES (@ID, " & _
                                                                            "@CustomerNumber, " & _
                                                                            "@CompanyName, " & _
                                                                            "@FirstName, " & _
                                                                            "@LastName, " & _
                                                                            "@IsIndividual, " & _
                                                                            "@Address, " & _
                                                                            "@Suburb, " & _
                                                                            "@State, " & _
                                                                            "@PostCode, " & _
                                                                            "@Country)"

            ' This overload also owns its connection, so the row commits when ExecuteNonQuery
            ' returns, independently of any other connection the caller holds.
            Using scConnection As New System.Data.SqlClient.SqlConnection( _
                        g_strConnectionString)

                ' The new connection is opened only after the statement text is fixed, as in the
                ' first overload.
                scConnection.Open()

                ' The command is bound to the connection just opened, with no transaction, so
                ' autocommit applies here too.
                Using scCommand As New System.Data.SqlClient.SqlCommand(INSERT_STATEMENT, _
                                                                        scConnection)

                    'Add parameters
                    scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                                guidID

                    ' Null handling matches the generating overload, so the same arguments produce
                    ' the same column values whichever of the two a caller uses.
                    If strCustomerNumber Is Nothing Then
                        scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                    strCustomerNumber
                    End If

                    ' An empty company name is stored as an empty string; only Nothing produces
                    ' NULL.
                    If strCompanyName Is Nothing Then
                        scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                    strCompanyName
                    End If

                    ' First and last names are passed through without validation or trimming.
                    If strFirstName Is Nothing Then
                        scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                    strFirstName
                    End If

                    ' LastName: the Nothing-to-NULL rule again. Only a Nothing reference is
                    ' tested; blank strings are not.
                    If strLastName Is Nothing Then
                        scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                    strLastName
                    End If

                    ' A Boolean? with no value gives a NULL bit, and True or False give 1 or 0.
                    If blnIsIndividual Is Nothing Then
                        scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                    blnIsIndividual
                    End If

                    ' Address and the four location fields that follow are mapped one to one, in
                    ' the same order as the column list.
                    If strAddress Is Nothing Then
                        scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                    strAddress
                    End If

                    ' Suburb: Nothing becomes NULL, and any other string is stored as it is.
                    If strSuburb Is Nothing Then
                        scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                    strSuburb
                    End If

                    ' State: no check against a list of valid states is made before the value is
                    ' sent.
                    If strState Is Nothing Then
                        scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                    strState
                    End If

                    ' PostCode stays text, so a value such as "0800" keeps its leading zero.
                    If strPostCode Is Nothing Then
                        scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                    strPostCode
                    End If

                    ' @Country is the eleventh parameter. Every placeholder in the statement now
                    ' has a value, which the server requires before it will run the insert.
                    If strCountry Is Nothing Then
                        scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                    strCountry
                    End If

                    'Execute statement
                    scCommand.ExecuteNonQuery()

                End Using

                ' The explicit Close on success and the Using's Dispose on failure both release
                ' the connection this method opened.
                scConnection.Close()

            End Using

        Catch exThreadEx As System.Threading.ThreadAbortException
            ' The abort is rethrown as it is rather than being wrapped with the other errors
            ' below.
            Throw
        Catch exException As Exception
            ' This message is the same one the other Insert overloads use, so the text does not
            ' show which overload failed. The inner exception and stack trace do.
            Throw New ApplicationException( _
                        "clsDbCustomers.Insert: Error inserting " & _
                        "record to table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the ID like the first overload but runs on a connection the caller supplies. The
    ''' connection must already be open, because this method never calls Open. It also stays open
    ''' afterwards, because the method neither closes nor disposes it; the caller owns its lifetime
    ''' and can run further statements on it.
    ''' </summary>
    Friend Shared Function Insert(ByVal scConnection As System.Data.SqlClient.SqlConnection, _
                                  ByVal strCustomerNumber As String, _
                                  ByVal strCompanyName As String, _
                                  ByVal strFirstName As String, _
                                  ByVal strLastName As String, _
                                  ByVal blnIsIndividual As Boolean?, _
                                  ByVal strAddress As String, _
                                  ByVal strSuburb As String, _
                                  ByVal strState As String, _
                                  ByVal strPostCode As String, _
                                  ByVal strCountry As String) As System.Guid

        ' If scConnection is closed, ExecuteNonQuery throws InvalidOperationException. This Try
        ' turns that into the same ApplicationException as a server error, so a message about a
        ' closed connection usually points to the caller's setup.
        Try

            ' The statement is the same eleven-column insert as in the overloads above.
            Const INSERT_STATEMENT As String = "INSERT INTO [Customers] ([ID], " & _
                                                                           "[CustomerNumber], " & _
                                                                           "[CompanyName], " & _
                                                                           "[FirstName], " & _
                                                                           "[LastName], " & _
                                                                           "[IsIndividual], " & _
                                                                           "[Address], " & _
                                                                           "[Suburb], " & _
                                                                           "[State], " & _
                                                                           "[PostCode], " & _
                                                                           "[Country]) " & _
                                                                    "VALUES (@ID, " & _
                                                                            "@CustomerNumber, " & _
                                                                            "@CompanyName, " & _
                                                                            "@FirstName, " & _
                                                                            "@LastName, " & _
                                                                            "@IsIndividual, " & _
                                                                            "@Address, " & _
                                                                            "@Suburb, " & _
                                                                            "@State, " & _
                                                                            "@PostCode, " & _
                                                                            "@Country)"

            ' The Guid exists before the command runs. If the insert fails, the exception
            ' propagates and this value is never returned, so a caller does not receive an ID for
            ' a row that was not written.
            Insert = System.Guid.NewGuid

            ' Only the command is disposed when this Using ends; the connection passed in is left
            ' open. If the caller has begun a transaction on this connection, SqlClient refuses a
            ' command that has no Transaction set, so such callers need the overload that takes
            ' one.
            Using scCommand As New System.Data.SqlClient.SqlCommand(INSERT_STATEMENT, _
                                                                    scConnection)

                'Add parameters
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                            Insert

                ' The caller's connection makes no difference to parameter handling: Nothing still
                ' becomes DBNull.Value.
                If strCustomerNumber Is Nothing Then
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                strCustomerNumber
                End If

                ' CompanyName: an empty string stays an empty string in the row.
                If strCompanyName Is Nothing Then
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                strCompanyName
                End If

                ' FirstName is passed through as it is.
                If strFirstName Is Nothing Then
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                strFirstName
                End If

                ' LastName follows the same rule, with no check that a name is present.
                If strLastName Is Nothing Then
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                strLastName
                End If

                ' A Boolean? without a value is stored as NULL rather than being defaulted to
                ' False.
                If blnIsIndividual Is Nothing Then
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                blnIsIndividual
                End If

                ' Address is free text and is sent unchanged.
                If strAddress Is Nothing Then
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                strAddress
                End If

                ' Suburb: Nothing becomes NULL.
                If strSuburb Is Nothing Then
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                strSuburb
                End If

                ' State is sent exactly as typed.
                If strState Is Nothing Then
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                strState
                End If

                ' PostCode is sent as a string, so no numeric conversion can strip characters.
                If strPostCode Is Nothing Then
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                strPostCode
                End If

                ' Country completes the set of eleven parameters the statement expects.
                If strCountry Is Nothing Then
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                strCountry
                End If

                'Execute statement
                scCommand.ExecuteNonQuery()

            End Using


        Catch exThreadEx As System.Threading.ThreadAbortException
            ' The abort passes through unwrapped; the caller's connection is not touched on this
            ' path.
            Throw
        Catch exException As Exception
            ' The connection is left open here too, so after a failure the caller decides whether
            ' to retry on it or discard it.
            Throw New ApplicationException( _
                        "clsDbCustomers.Insert: Error inserting " & _
                        "record to table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Function

    ''' <summary>
    ''' The caller supplies both an open connection and the ID. This lets a batch of rows with keys
    ''' chosen ahead of time be written over one connection without opening a new one per row. Each
    ''' insert still commits by itself unless the connection has a transaction, which this overload
    ''' does not attach.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As System.Data.SqlClient.SqlConnection, _
                             ByVal guidID As System.Guid, _
                             ByVal strCustomerNumber As String, _
                             ByVal strCompanyName As String, _
                             ByVal strFirstName As String, _
                             ByVal strLastName As String, _
                             ByVal blnIsIndividual As Boolean?, _
                             ByVal strAddress As String, _
                             ByVal strSuburb As String, _
                             ByVal strState As String, _
                             ByVal strPostCode As String, _
                             ByVal strCountry As String)

        ' A failure in any step, including a closed connection, ends in the Catch below.
        Try

            ' The statement matches the other overloads; @ID is filled from guidID rather than
            ' from a new Guid.
            Const INSERT_STATEMENT As String = "INSERT INTO [Customers] ([ID], " & _
                                                                           "[CustomerNumber], " & _
                                                                           "[CompanyName], " & _
                                                                           "[FirstName], " & _
                                                                           "[LastName], " & _
                                                                           "[IsIndividual], " & _
                                                                           "[Address], " & _
                                                                           "[Suburb], " & _
                                                                           "[State], " & _
                                                                           "[PostCode], " & _
                                                                           "[Country]) " & _
                                                                    "VALUES (@ID, " & _
                                                                            "@CustomerNumber, " & _
                                                                            "@CompanyName, " & _
                                                                            "@FirstName, " & _
                                                                            "@LastName, " & _
                                                                            "@IsIndividual, " & _
                                                                            "@Address, " & _
                                                                            "@Suburb, " & _
                                                                            "@State, " & _
                                                                            "@PostCode, " & _
                                                                            "@Country)"

            ' The command runs on the caller's connection without a transaction and is disposed at
            ' End Using, while the connection stays open.
            Using scCommand As New System.Data.SqlClient.SqlCommand(INSERT_STATEMENT, _
                                                                    scConnection)

                'Add parameters
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                            guidID

                ' The same Nothing-to-NULL mapping applies to every data argument below.
                If strCustomerNumber Is Nothing Then
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                strCustomerNumber
                End If

                ' CompanyName: Nothing gives NULL, and "" gives an empty string.
                If strCompanyName Is Nothing Then
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                strCompanyName
                End If

                ' FirstName is not trimmed or checked.
                If strFirstName Is Nothing Then
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                strFirstName
                End If

                ' LastName is not checked against blnIsIndividual.
                If strLastName Is Nothing Then
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                strLastName
                End If

                ' The IsIndividual bit is NULL when no value is set, and otherwise 1 for True and
                ' 0 for False.
                If blnIsIndividual Is Nothing Then
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                blnIsIndividual
                End If

                ' Address is sent as given.
                If strAddress Is Nothing Then
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                strAddress
                End If

                ' Suburb is sent as given, with NULL for Nothing.
                If strSuburb Is Nothing Then
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                strSuburb
                End If

                ' State is sent as given.
                If strState Is Nothing Then
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                strState
                End If

                ' PostCode keeps any leading zeros because it is sent as NVarChar.
                If strPostCode Is Nothing Then
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                strPostCode
                End If

                ' Country is the last of the eleven parameters.
                If strCountry Is Nothing Then
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                strCountry
                End If

                'Execute statement
                scCommand.ExecuteNonQuery()

            End Using

        Catch exThreadEx As System.Threading.ThreadAbortException
            ' The abort is rethrown unchanged.
            Throw
        Catch exException As Exception
            ' Wrapping keeps the original as InnerException. The connection is neither closed nor
            ' reset, so its state after a failure is whatever the server left it in.
            Throw New ApplicationException( _
                        "clsDbCustomers.Insert: Error inserting " & _
                        "record to table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the ID and runs the insert inside the caller's transaction on the caller's
    ''' connection. The row becomes permanent only when the caller commits. If the caller rolls
    ''' back, the row is removed and the Guid returned here no longer names any row.
    ''' </summary>
    Friend Shared Function Insert(ByVal scConnection As System.Data.SqlClient.SqlConnection, _
                                  ByVal stTransaction As System.Data.SqlClient.SqlTransaction, _
                                  ByVal strCustomerNumber As String, _
                                  ByVal strCompanyName As String, _
                                  ByVal strFirstName As String, _
                                  ByVal strLastName As String, _
                                  ByVal blnIsIndividual As Boolean?, _
                                  ByVal strAddress As String, _
                                  ByVal strSuburb As String, _
                                  ByVal strState As String, _
                                  ByVal strPostCode As String, _
                                  ByVal strCountry As String) As System.Guid

        ' All steps share one Try, so a mismatched transaction or a closed connection is reported
        ' the same way as a server error.
        Try

            ' Same eleven-column statement as the other overloads.
            Const INSERT_STATEMENT As String = "INSERT INTO [Customers] ([ID], " & _
                                                                           "[CustomerNumber], " & _
                                                                           "[CompanyName], " & _
                                                                           "[FirstName], " & _
                                                                           "[LastName], " & _
                                                                           "[IsIndividual], " & _
                                                                           "[Address], " & _
                                                                           "[Suburb], " & _
                                                                           "[State], " & _
                                                                           "[PostCode], " & _
                                                                           "[Country]) " & _
                                                                    "VALUES (@ID, " & _
                                                                            "@CustomerNumber, " & _
                                                                            "@CompanyName, " & _
                                                                            "@FirstName, " & _
                                                                            "@LastName, " & _
                                                                            "@IsIndividual, " & _
                                                                            "@Address, " & _
                                                                            "@Suburb, " & _
                                                                            "@State, " & _
                                                                            "@PostCode, " & _
                                                                            "@Country)"

            ' The key is created before execution so it can be returned and reused within the same
            ' transaction, for example as a reference in rows the caller inserts next.
            Insert = System.Guid.NewGuid

            ' stTransaction must have been started on scConnection, because SqlClient rejects a
            ' command whose transaction belongs to a different connection. If stTransaction is
            ' Nothing, the command runs without a transaction, which fails when the connection has
            ' a pending local transaction.
            Using scCommand As New System.Data.SqlClient.SqlCommand(INSERT_STATEMENT, _
                                                                    scConnection, _
                                                                    stTransaction)

                'Add parameters
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                            Insert

                ' Parameter handling is the same as in the overloads without a transaction.
                If strCustomerNumber Is Nothing Then
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                strCustomerNumber
                End If

                ' CompanyName is NULL for Nothing, and otherwise the string as given.
                If strCompanyName Is Nothing Then
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                strCompanyName
                End If

                ' FirstName is passed through unchanged.
                If strFirstName Is Nothing Then
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                strFirstName
                End If

                ' LastName is passed through unchanged.
                If strLastName Is Nothing Then
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                strLastName
                End If

                ' A Boolean? without a value gives a NULL bit.
                If blnIsIndividual Is Nothing Then
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                blnIsIndividual
                End If

                ' Address is passed through unchanged.
                If strAddress Is Nothing Then
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                strAddress
                End If

                ' Suburb is passed through unchanged.
                If strSuburb Is Nothing Then
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                strSuburb
                End If

                ' State is passed through unchanged.
                If strState Is Nothing Then
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                strState
                End If

                ' PostCode is kept as text.
                If strPostCode Is Nothing Then
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                strPostCode
                End If

                ' Country supplies the final parameter the statement names.
                If strCountry Is Nothing Then
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                strCountry
                End If

                'Execute statement
                scCommand.ExecuteNonQuery()

            End Using


        Catch exThreadEx As System.Threading.ThreadAbortException
            ' The abort is rethrown without touching the transaction.
            Throw
        Catch exException As Exception
            ' This method never commits or rolls back stTransaction, even when it throws; that
            ' decision stays with the caller, who should roll back on this exception if the work
            ' must be all or nothing.
            Throw New ApplicationException( _
                        "clsDbCustomers.Insert: Error inserting " & _
                        "record to table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Function

    ''' <summary>
    ''' Inserts with a caller-supplied ID inside the caller's transaction. A customer and other rows
    ''' that use the same ID can then be written as one unit that commits or rolls back together. As
    ''' with the other overloads, the ID is not checked before the insert.
    ''' </summary>
    Friend Shared Sub Insert(ByVal scConnection As System.Data.SqlClient.SqlConnection, _
                             ByVal stTransaction As System.Data.SqlClient.SqlTransaction, _
                             ByVal guidID As System.Guid, _
                             ByVal strCustomerNumber As String, _
                             ByVal strCompanyName As String, _
                             ByVal strFirstName As String, _
                             ByVal strLastName As String, _
                             ByVal blnIsIndividual As Boolean?, _
                             ByVal strAddress As String, _
                             ByVal strSuburb As String, _
                             ByVal strState As String, _
                             ByVal strPostCode As String, _
                             ByVal strCountry As String)

        ' Any failure, including a transaction that does not belong to scConnection, is caught
        ' below.
        Try

            ' The statement is identical to the one in the other Insert overloads.
            Const INSERT_STATEMENT As String = "INSERT INTO [Customers] ([ID], " & _
                                                                           "[CustomerNumber], " & _
                                                                           "[CompanyName], " & _
                                                                           "[FirstName], " & _
                                                                           "[LastName], " & _
                                                                           "[IsIndividual], " & _
                                                                           "[Address], " & _
                                                                           "[Suburb], " & _
                                                                           "[State], " & _
                                                                           "[PostCode], " & _
                                                                           "[Country]) " & _
                                                                    "VALUES (@ID, " & _
                                                                            "@CustomerNumber, " & _
                                                                            "@CompanyName, " & _
                                                                            "@FirstName, " & _
                                                                            "@LastName, " & _
                                                                            "@IsIndividual, " & _
                                                                            "@Address, " & _
                                                                            "@Suburb, " & _
                                                                            "@State, " & _
                                                                            "@PostCode, " & _
                                                                            "@Country)"

            ' Passing stTransaction to the constructor sets the command's Transaction, so this
            ' statement runs inside the caller's pending transaction rather than in autocommit
            ' mode.
            Using scCommand As New System.Data.SqlClient.SqlCommand(INSERT_STATEMENT, _
                                                                    scConnection, _
                                                                    stTransaction)

                'Add parameters
                scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                            guidID

                ' Nothing becomes DBNull.Value here just as in every other overload.
                If strCustomerNumber Is Nothing Then
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                strCustomerNumber
                End If

                ' An empty CompanyName is stored as an empty string.
                If strCompanyName Is Nothing Then
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                strCompanyName
                End If

                ' FirstName is sent unchanged.
                If strFirstName Is Nothing Then
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                strFirstName
                End If

                ' LastName is sent unchanged.
                If strLastName Is Nothing Then
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                strLastName
                End If

                ' IsIndividual stays NULL when the Boolean? has no value.
                If blnIsIndividual Is Nothing Then
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                blnIsIndividual
                End If

                ' Address is sent unchanged.
                If strAddress Is Nothing Then
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                strAddress
                End If

                ' Suburb is sent unchanged.
                If strSuburb Is Nothing Then
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                strSuburb
                End If

                ' State is sent unchanged.
                If strState Is Nothing Then
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                strState
                End If

                ' PostCode is sent as text.
                If strPostCode Is Nothing Then
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                strPostCode
                End If

                ' Country completes the eleven parameters.
                If strCountry Is Nothing Then
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                DBNull.Value
                Else
                    scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                strCountry
                End If

                'Execute statement
                scCommand.ExecuteNonQuery()

            End Using

        Catch exThreadEx As System.Threading.ThreadAbortException
            ' The abort passes through unwrapped, and the transaction is left for the caller.
            Throw
        Catch exException As Exception
            ' On wrapped errors the transaction is also left untouched, so the caller must still
            ' roll it back or commit it.
            Throw New ApplicationException( _
                        "clsDbCustomers.Insert: Error inserting " & _
                        "record to table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Sub

#End Region

#Region "UPDATE"

    ''' <summary>
    ''' Rewrites all ten data columns of the row whose ID equals guidID. This is a full replacement,
    ''' not a partial change: an argument passed as Nothing sets its column to NULL, so a caller
    ''' changing one field must pass the current values of all the others. When no row has that ID,
    ''' ExecuteNonQuery affects zero rows; its count is discarded, so the call returns normally
    ''' without an error.
    ''' </summary>
    Friend Shared Sub Update(ByVal guidID As System.Guid, _
                             ByVal strCustomerNumber As String, _
                             ByVal strCompanyName As String, _
                             ByVal strFirstName As String, _
                             ByVal strLastName As String, _
                             ByVal blnIsIndividual As Boolean?, _
                             ByVal strAddress As String, _
                             ByVal strSuburb As String, _
                             ByVal strState As String, _
                             ByVal strPostCode As String, _
                             ByVal strCountry As String)

        ' One Try covers opening, binding and executing, as in the Insert methods.
        Try

            ' The WHERE clause matches on ID alone, and ID is not in the SET list, so an update
            ' never changes a row's key.
            Const UPDATE_STATEMENT As String = "UPDATE [Customers] " & _
                                                  "SET [CustomerNumber] = @CustomerNumber, " & _
                                                  "[CompanyName] = @CompanyName, " & _
                                                  "[FirstName] = @FirstName, " & _
                                                  "[LastName] = @LastName, " & _
                                                  "[IsIndividual] = @IsIndividual, " & _
                                                  "[Address] = @Address, " & _
                                                  "[Suburb] = @Suburb, " & _
                                                  "[State] = @State, " & _
                                                  "[PostCode] = @PostCode, " & _
                                                  "[Country] = @Country " & _
                                                  "WHERE [ID] = @ID"

            ' This Update opens its own connection, so the change commits by itself and is not
            ' part of any transaction the caller holds on another connection.
            Using scConnection As New System.Data.SqlClient.SqlConnection( _
                        g_strConnectionString)

                ' The connection is opened only after the statement text is fixed.
                scConnection.Open()

                ' No transaction is attached, so the update is permanent when ExecuteNonQuery
                ' returns.
                Using scCommand As New System.Data.SqlClient.SqlCommand(UPDATE_STATEMENT, _
                                                                        scConnection)

                    'Add parameters
                    scCommand.Parameters.Add("@ID", System.Data.SqlDbType.UniqueIdentifier).Value = _
                                guidID

                    ' The mapping matches Insert: Nothing writes NULL and overwrites whatever the
                    ' column held before, while "" writes an empty string.
                    If strCustomerNumber Is Nothing Then
                        scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CustomerNumber", System.Data.SqlDbType.NVarChar).Value = _
                                    strCustomerNumber
                    End If

                    ' Passing Nothing for CompanyName clears the stored company name instead of
                    ' keeping it.
                    If strCompanyName Is Nothing Then
                        scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@CompanyName", System.Data.SqlDbType.NVarChar).Value = _
                                    strCompanyName
                    End If

                    ' FirstName is overwritten with the argument, even if the new value equals the
                    ' old one.
                    If strFirstName Is Nothing Then
                        scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@FirstName", System.Data.SqlDbType.NVarChar).Value = _
                                    strFirstName
                    End If

                    ' LastName is overwritten in the same way.
                    If strLastName Is Nothing Then
                        scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@LastName", System.Data.SqlDbType.NVarChar).Value = _
                                    strLastName
                    End If

                    ' A Boolean? with no value sets IsIndividual to NULL, and otherwise to 1 or 0.
                    If blnIsIndividual Is Nothing Then
                        scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@IsIndividual", System.Data.SqlDbType.Bit).Value = _
                                    blnIsIndividual
                    End If

                    ' Address is replaced as given.
                    If strAddress Is Nothing Then
                        scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Address", System.Data.SqlDbType.NVarChar).Value = _
                                    strAddress
                    End If

                    ' Suburb is replaced as given.
                    If strSuburb Is Nothing Then
                        scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Suburb", System.Data.SqlDbType.NVarChar).Value = _
                                    strSuburb
                    End If

                    ' State is replaced as given.
                    If strState Is Nothing Then
                        scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@State", System.Data.SqlDbType.NVarChar).Value = _
                                    strState
                    End If

                    ' PostCode is replaced as text, so leading zeros are kept.
                    If strPostCode Is Nothing Then
                        scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@PostCode", System.Data.SqlDbType.NVarChar).Value = _
                                    strPostCode
                    End If

                    ' Country supplies the last SET value. Together with @ID, all eleven
                    ' placeholders are bound.
                    If strCountry Is Nothing Then
                        scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                    DBNull.Value
                    Else
                        scCommand.Parameters.Add("@Country", System.Data.SqlDbType.NVarChar).Value = _
                                    strCountry
                    End If

                    'Execute statement
                    scCommand.ExecuteNonQuery()

                End Using

                ' The connection is closed here on success and disposed by the Using on failure.
                scConnection.Close()

            End Using

        Catch exThreadEx As System.Threading.ThreadAbortException
            ' The abort is rethrown unchanged, as in the Insert methods.
            Throw
        Catch exException As Exception
            ' The message says "updating ... in" rather than "inserting ... to", so logs
            ' distinguish a failed update from a failed insert. The original exception is kept as
            ' InnerException.
            Throw New ApplicationException( _
                        "clsDbCustomers.Update: Error updating " & _
                        "record in table ""Customers"": " & exException.Message, _
                        exException)
        End Try

    End Sub

#End Region

End Class
