Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbSMCustomer

    ' Retrieves a single row or returns nothing
    Friend Shared Function GetDataRow(scConnection As SqlConnection) As clsDrSMCustomer

        GetDataRow = Nothing
        Try
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    Using dtSelect As New clsDtSMCustomer
                        ' Fill the datatable
                        daSelect.Fill(dtSelect)
                        ' Get the datarow from the datatable
                        If dtSelect.Rows.Count > 0 Then GetDataRow = CType(dtSelect.Rows(0), clsDrSMCustomer)
                    End Using
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function

    ' Retrieves a single row or returns nothing
    Friend Shared Function GetDataRow(scConnection As SqlConnection, _
     ParamArray aspParams() As SqlParameter) As clsDrSMCustomer

        GetDataRow = Nothing
        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    Using dtSelect As New clsDtSMCustomer
                        ' Fill the datatable
                        daSelect.Fill(dtSelect)
                        ' Get the datarow from the datatable
                        If dtSelect.Rows.Count > 0 Then GetDataRow = CType(dtSelect.Rows(0), clsDrSMCustomer)
                    End Using
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function

    ' Retrieves a single row or returns nothing
    Friend Shared Function GetDataRowLike(scConnection As SqlConnection, _
     ParamArray aspParams() As SqlParameter) As clsDrSMCustomer

        GetDataRowLike = Nothing
        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                If TypeOf sParameter.Value Is String Then
                    strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sParameter.ParameterName)
                Else
                    strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
                End If
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    Using dtSelect As New clsDtSMCustomer
                        ' Fill the datatable
                        daSelect.Fill(dtSelect)
                        ' Get the datarow from the datatable
                        If dtSelect.Rows.Count > 0 Then GetDataRowLike = CType(dtSelect.Rows(0), clsDrSMCustomer)
                    End Using
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function


    Friend Shared Function GetDataRow(scConnection As SqlConnection, intCustomerID As Integer) As clsDrSMCustomer

        GetDataRow = Nothing
        Try
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer] WHERE [CustomerID] = @CustomerID"
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddWithValue("@CustomerID", intCustomerID)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    Using dtSelect As New clsDtSMCustomer
                        ' Fill the datatable
                        daSelect.Fill(dtSelect)
                        ' Get the datarow from the datatable
                        If dtSelect.Rows.Count > 0 Then GetDataRow = CType(dtSelect.Rows(0), clsDrSMCustomer)
                    End Using
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataRow: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function

    ' Retrieves a datatable
    Friend Shared Function GetDataTable(scConnection As SqlConnection) As clsDtSMCustomer

        Try
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTable = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTable)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function
    Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection) As clsDtSMCustomer

        Try
            ' Check the sort order holds only column names
            If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]*$") Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]" & If(String.IsNullOrWhiteSpace(strOrderBy), "", " ORDER BY " & strOrderBy)
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTableSort = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTableSort)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function


    Friend Shared Function GetDataTable(scConnection As SqlConnection, _
     ParamArray aspParams() As SqlParameter) As clsDtSMCustomer

        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTable = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTable)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function
    Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection, _
    ParamArray aspParams() As SqlParameter) As clsDtSMCustomer

        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Check the sort order holds only column names
            If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]*$") Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")
            ' Add the sort order
            strCommandText &= " ORDER BY " & strOrderBy

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTableSort = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTableSort)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function

    Friend Shared Function GetDataTableLike(scConnection As SqlConnection, _
     ParamArray aspParams() As SqlParameter) As clsDtSMCustomer

        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                If TypeOf sParameter.Value Is String Then
                    strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sParameter.ParameterName)
                Else
                    strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
                End If
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTableLike = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTableLike)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function
    Friend Shared Function GetDataTableLikeSort(strOrderBy As String, scConnection As SqlConnection, _
     ParamArray aspParams() As SqlParameter) As clsDtSMCustomer

        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Check the sort order holds only column names
            If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]*$") Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                If TypeOf sParameter.Value Is String Then
                    strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & sParameter.ParameterName)
                Else
                    strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
                End If
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")
            ' Add the sort order
            strCommandText &= " ORDER BY " & strOrderBy

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTableLikeSort = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTableLikeSort)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function


    Friend Shared Function GetDataTable(scConnection As SqlConnection, intCustomerID As Integer) As clsDtSMCustomer

        Try
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer] WHERE [CustomerID] = @CustomerID"
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddWithValue("@CustomerID", intCustomerID)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTable = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTable)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function

    Friend Shared Function GetDataTableSort(strOrderBy As String, scConnection As SqlConnection, intCustomerID As Integer) As clsDtSMCustomer

        Try
            ' Check the sort order holds only column names
            If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]*$") Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer] WHERE [CustomerID] = @CustomerID ORDER BY " & strOrderBy
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddWithValue("@CustomerID", intCustomerID)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the datatable
                    GetDataTableSort = New clsDtSMCustomer
                    ' Fill the datatable
                    daSelect.Fill(GetDataTableSort)
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataTable: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function

    ' Retrieves a dataset
    Friend Shared Function GetDataSet(scConnection As SqlConnection) As clsDsSMCustomer

        Try
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the dataset
                    GetDataSet = New clsDsSMCustomer
                    ' Fill the dataset
                    daSelect.Fill(GetDataSet, "Customer")
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function
    Friend Shared Function GetDataSetSort(strOrderBy As String, scConnection As SqlConnection) As clsDsSMCustomer

        Try
            ' Check the sort order holds only column names
            If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\[\]\s,\.]*$") Then Throw New ApplicationException("Invalid sort order: " & strOrderBy)
            ' Prepare the command text
            Dim strCommandText As String = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer] ORDER BY " & strOrderBy
            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the dataset
                    GetDataSetSort = New clsDsSMCustomer
                    ' Fill the dataset
                    daSelect.Fill(GetDataSetSort, "Customer")
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function


    Friend Shared Function GetDataSet(scConnection As SqlConnection, _
     ParamArray aspParams() As SqlParameter) As clsDsSMCustomer

        Try
            ' Declare variables
            Dim strCommandText As String
            Dim sParameter As SqlParameter
            Dim strWhere As New List(Of String)

            ' Prepare the command text
            strCommandText = "SELECT [CustomerID], [Name], [CustomerTypeID], " _
             & "[UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] " _
             & "FROM [Customer]"
            ' Add each parameter to the where clause
            For Each sParameter In aspParams
                ' Check parameter has correct marker
                If Not sParameter.ParameterName.StartsWith("@") Then Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & sParameter.ParameterName)
                strWhere.Add("[" & sParameter.ParameterName.Trim(New Char() {"@"c}) & "] = " & sParameter.ParameterName)
            Next
            ' Add the where clause into the command text
            If strWhere.Count > 0 Then strCommandText &= " WHERE " & Join(strWhere.ToArray, " AND ")

            ' Create the command in a Using block to clean up resources
            Using cmdSelect As New SqlCommand(strCommandText, scConnection)
                ' Add the command parameters
                cmdSelect.Parameters.AddRange(aspParams)
                ' Create the dataadapter to hold the command
                Using daSelect As New SqlDataAdapter(cmdSelect)
                    ' Create the dataset
                    GetDataSet = New clsDsSMCustomer
                    ' Fill the dataset
                    daSelect.Fill(GetDataSet, "Customer")
                End Using
            End Using

        Catch ex As Threading.ThreadAbortException

            Throw

        Catch ex As Exception

            Throw New ApplicationException("clsDbSMCustomer.GetDataSet: Error retrieving data from table ""Customer"": " & ex.Message, ex)

        End Try

    End Function
End Class
