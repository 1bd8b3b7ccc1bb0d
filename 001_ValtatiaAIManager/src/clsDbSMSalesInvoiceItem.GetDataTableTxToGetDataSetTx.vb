' Reads rows of the SalesInvoiceItem table over a caller-supplied SqlConnection and optional
' SqlTransaction, and returns them either as a clsDtSMSalesInvoiceItem DataTable or as a
' clsDsSMSalesInvoiceItem DataSet. Every method starts from the same fixed SELECT column list.
' Some then add a WHERE clause built from parameter names, and the Sort variants add an ORDER BY
' taken verbatim from a string that must first pass a character whitelist. Filters take three
' forms: a single SalesInvoiceItemID, a ParamArray of SqlParameter objects compared with =, or the
' Like variants, which switch to LIKE for string values. Each call creates and disposes its own
' command and adapter, and failures other than thread aborts are rethrown as an
' ApplicationException whose InnerException is the original error.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " clsDbSMSalesInvoiceItem - Database Access Code for Table ""SalesInvoiceItem"""

    ' Do not modify the following block of code. To change the colums used by these routines
    ' modify the properties of the Table object in the Schema. Right click on the Table object
    ' and select ""Properties"". From there you can edit the list of columns returned.

#Region "  Select Commands "

    ' Get several rows into a DataTable
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

        ' Create and fill the datatable
        Try
            ' The column list here is repeated word for word in every method of this class, so
            ' adding or removing a column means editing every copy, or the overloads will return
            ' tables of different shapes.
            Dim strSelect As String
            ' Collects one "[Column] = @Column" condition per supplied parameter; the conditions
            ' are joined with AND, so every filter must match for a row to be returned.
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            ' The SqlParameter names double as column names: a parameter must be named exactly
            ' like the column it filters, prefixed with @.
            For Each spParam In aspParams
                ' This check only requires the leading @; any other name text is placed into the
                ' SQL as a column name, and an unknown column fails when the command runs.
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' Trim removes @ from both ends of the name, e.g. "@SalesInvoiceID" becomes the
                ' condition "[SalesInvoiceID] = @SalesInvoiceID", and the value itself is sent as
                ' a parameter rather than as SQL text.
                asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            ' With an empty ParamArray no WHERE is added and every row of the table is returned.
            ' With two parameters, @SalesInvoiceID and @LineTypeID, the text becomes " WHERE
            ' [SalesInvoiceID] = @SalesInvoiceID AND [LineTypeID] = @LineTypeID".
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataTable
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' The typed table is created empty here and filled by the adapter; returning
                    ' from inside the Using blocks disposes the command and adapter but not the
                    ' table handed back.
                    Dim dtTable As New clsDtSMSalesInvoiceItem
                    ' Fill opens scConnection itself if it is closed and closes it again
                    ' afterwards. If stTransaction is supplied, the connection must already be
                    ' open and the transaction must belong to it.
                    daAdapter.Fill(dtTable)
                    Return dtTable
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' This catch also receives the ApplicationExceptions thrown above for bad parameter
            ' names, so those reach the caller wrapped once more, with this prefix in front of
            ' their own message.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' Same as the ParamArray GetDataTable, but the rows come back ordered by strOrderBy, which is
    ''' inserted into the SQL as raw text after passing the whitelist below.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

        ' Create and fill the datatable
        Try
            Dim strSelect As String
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If
            ' The pattern accepts only word characters, whitespace, square brackets, commas and
            ' dots. For example "[LineNumber] DESC, [ItemID]" passes, while anything containing ;
            ' ' - ( or ) is rejected before the command is built.
            If Not Regex.IsMatch(If(strOrderBy, ""), "^[\w\s\[\],\.]*$") Then
                Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            End If
            ' The ORDER BY is appended after the WHERE clause, so the check above must run first;
            ' a failed check throws before any SQL is sent.
            strSelect &= " ORDER BY " & strOrderBy

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataTable
                Using daAdapter As New SqlDataAdapter(scCommand)
                    Dim dtTable As New clsDtSMSalesInvoiceItem
                    daAdapter.Fill(dtTable)
                    Return dtTable
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' As in the other overloads, a validation failure from this method is rewrapped here
            ' with this same fixed prefix.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' Like GetDataTable with a ParamArray, except that each condition's operator depends on the
    ''' runtime type of the parameter's Value.
    ''' </summary>
    Friend Shared Function GetDataTableLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

        ' Create and fill the datatable
        Try
            Dim strSelect As String
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' String values use LIKE, so any wildcards must already be in the value. For
                ' example, a Value of "Bolt%" for @Description gives "[Description] LIKE
                ' @Description", matching descriptions that start with Bolt. A string without
                ' wildcards behaves like an exact match.
                If TypeOf spParam.Value Is String Then
                    asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    ' Non-string values, including numbers, dates and DBNull, fall back to an
                    ' equality test.
                    asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            ' Mixed parameters combine with AND, e.g. a string @Notes and an integer @ItemID
            ' produce "[Notes] LIKE @Notes AND [ItemID] = @ItemID".
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataTable
                Using daAdapter As New SqlDataAdapter(scCommand)
                    Dim dtTable As New clsDtSMSalesInvoiceItem
                    daAdapter.Fill(dtTable)
                    Return dtTable
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' Errors, including the name check above, are rewrapped with the GetDataTable prefix
            ' and the original kept as InnerException.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' Combines the LIKE/= choice of GetDataTableLike with the whitelisted ORDER BY of
    ''' GetDataTableSort; strOrderBy comes first in the argument list because the ParamArray must be
    ''' last.
    ''' </summary>
    Friend Shared Function GetDataTableLikeSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSalesInvoiceItem

        ' Create and fill the datatable
        Try
            Dim strSelect As String
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' The operator is chosen per parameter from Value's type at call time, so the same
                ' parameter name can produce LIKE on one call and = on another.
                If TypeOf spParam.Value Is String Then
                    asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If
            ' Same whitelist as the other Sort methods; the WHERE clause has already been
            ' assembled, but nothing runs if this throws.
            If Not Regex.IsMatch(If(strOrderBy, ""), "^[\w\s\[\],\.]*$") Then
                Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            End If
            strSelect &= " ORDER BY " & strOrderBy

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataTable
                Using daAdapter As New SqlDataAdapter(scCommand)
                    Dim dtTable As New clsDtSMSalesInvoiceItem
                    daAdapter.Fill(dtTable)
                    Return dtTable
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ' Get one row into a databale
    Friend Shared Function GetDataTable(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal intSalesInvoiceItemID As Integer) As clsDtSMSalesInvoiceItem

        ' Create and fill the datatable
        Try
            ' The filter is fixed to the key column, and the value goes through AddWithValue, so
            ' callers pass a plain Integer instead of building a SqlParameter.
            Dim strSelect As String

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

                ' Execute the select and fill the DataTable
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' The returned table holds the matching row, or is empty when no row has that
                    ' SalesInvoiceItemID.
                    Dim dtTable As New clsDtSMSalesInvoiceItem
                    daAdapter.Fill(dtTable)
                    Return dtTable
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' A sorted form of the single-ID lookup; it takes the same strOrderBy whitelist as the other
    ''' Sort overloads.
    ''' </summary>
    Friend Shared Function GetDataTableSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal intSalesInvoiceItemID As Integer) As clsDtSMSalesInvoiceItem

        ' Create and fill the datatable
        Try
            Dim strSelect As String

            ' Here the sort string is validated before the SELECT text is built, whereas the
            ' ParamArray Sort methods validate after building the WHERE; either way the check
            ' completes before the command exists.
            If Not Regex.IsMatch(If(strOrderBy, ""), "^[\w\s\[\],\.]*$") Then
                Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            End If

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID ORDER BY " & strOrderBy

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)

                ' Execute the select and fill the DataTable
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' Filled the same way as the unsorted single-ID overload, so the result has
                    ' the same table type and columns.
                    Dim dtTable As New clsDtSMSalesInvoiceItem
                    daAdapter.Fill(dtTable)
                    Return dtTable
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' Failures here are also reported with the GetDataTable prefix, so the message alone
            ' does not say which overload failed.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataTable: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ' Get all rows into a dataset
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsSMSalesInvoiceItem

        ' Create and fill the dataset
        Try
            ' No WHERE clause is added, so the whole table is read into memory.
            Dim strSelect As String

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Execute the select and fill the DataSet
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' The typed DataSet is created empty and the adapter fills it below.
                    Dim dsDataSet As New clsDsSMSalesInvoiceItem
                    ' The table name "SalesInvoiceItem" tells Fill which DataTable in the DataSet
                    ' receives the rows. If the typed DataSet defines a table with that name, the
                    ' rows load into it with its schema; otherwise Fill creates a new table of
                    ' that name.
                    daAdapter.Fill(dsDataSet, "SalesInvoiceItem")
                    Return dsDataSet
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' The DataSet overloads use a GetDataSet prefix in their messages, which separates
            ' them from the DataTable overloads.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' Whole-table read with ordering; strOrderBy must pass the same whitelist as the DataTable
    ''' Sort methods.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction) As clsDsSMSalesInvoiceItem

        ' Create and fill the dataset
        Try
            Dim strSelect As String

            ' An empty sort string matches the pattern because of the * quantifier.
            If Not Regex.IsMatch(If(strOrderBy, ""), "^[\w\s\[\],\.]*$") Then
                Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            End If

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem] ORDER BY " & strOrderBy

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Execute the select and fill the DataSet
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' Filled into the same named table as in GetDataSet, so callers find the rows
                    ' under "SalesInvoiceItem" whichever overload they use.
                    Dim dsDataSet As New clsDsSMSalesInvoiceItem
                    daAdapter.Fill(dsDataSet, "SalesInvoiceItem")
                    Return dsDataSet
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' Any error from validation, the connection or the query ends here, wrapped with the
            ' GetDataSet prefix.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ' Get optional rows into a dataset
    Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem

        ' Create and fill the dataset
        Try
            ' The WHERE construction below matches the ParamArray GetDataTable, so one set of
            ' parameters can be used with either return shape.
            Dim strSelect As String
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            ' As before, each parameter name without its @ must be a real column of
            ' SalesInvoiceItem, or execution fails and the error is wrapped below.
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' For example, a parameter @ContractID produces "[ContractID] = @ContractID".
                asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            ' With no parameters this returns every row, just as GetDataSet without a ParamArray
            ' does.
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataSet
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' The caller receives a fresh DataSet on every call; it is not cached or
                    ' shared between calls.
                    Dim dsDataSet As New clsDsSMSalesInvoiceItem
                    daAdapter.Fill(dsDataSet, "SalesInvoiceItem")
                    Return dsDataSet
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' The nested ApplicationException keeps the original exception as InnerException, so a
            ' SqlException or the name-check message stays reachable.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' Equality filters plus a whitelisted ORDER BY, returned as a DataSet; the parameter handling
    ''' is the same as in the ParamArray GetDataSet.
    ''' </summary>
    Friend Shared Function GetDataSetSort(ByVal strOrderBy As String, ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem

        ' Create and fill the dataset
        Try
            Dim strSelect As String
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            ' Parameters are checked one by one, so the first badly named one stops the call
            ' before any SQL runs.
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
            Next
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If
            ' The filter values travel as parameters, but the sort text is spliced into the SQL,
            ' which is why only it goes through this whitelist.
            If Not Regex.IsMatch(If(strOrderBy, ""), "^[\w\s\[\],\.]*$") Then
                Throw New ApplicationException("Invalid sort expression: " & strOrderBy)
            End If
            strSelect &= " ORDER BY " & strOrderBy

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataSet
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' The rows arrive already ordered by the database, and Fill adds them to the
                    ' table in that order.
                    Dim dsDataSet As New clsDsSMSalesInvoiceItem
                    daAdapter.Fill(dsDataSet, "SalesInvoiceItem")
                    Return dsDataSet
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' Wrapped with the shared GetDataSet prefix, as in the other DataSet overloads.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

    ''' <summary>
    ''' The DataSet counterpart of GetDataTableLike: string values are matched with LIKE, all others
    ''' with =, and no ordering is applied.
    ''' </summary>
    Friend Shared Function GetDataSetLike(ByVal scConnection As SqlConnection, ByVal stTransaction As SqlTransaction, ByVal ParamArray aspParams() As SqlParameter) As clsDsSMSalesInvoiceItem

        ' Create and fill the dataset
        Try
            Dim strSelect As String
            Dim asWhere As New List(Of String)

            ' Setup SQL statement
            strSelect = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], [Description], [ItemID], [Length], [Width], " & _
                           "[Weight], [Area], [CustomerPartNumber], [DeliveryDate], [ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], " & _
                           "[OriginalUnitPrice], [UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], [OriginalTaxValue], " & _
                           "[TaxValue], [OriginalValue], [Value], [Notes], [LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"
            For Each spParam In aspParams
                If spParam.ParameterName.StartsWith("@") = False Then
                    Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
                End If
                ' The test is on the .NET type of Value, not on the column's SQL type or the
                ' parameter's DbType, so a number stored as a string in Value still produces a
                ' LIKE condition.
                If TypeOf spParam.Value Is String Then
                    asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
                Else
                    asWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
                End If
            Next
            ' With several parameters the conditions are joined with AND, e.g.
            ' "[CustomerPartNumber] LIKE @CustomerPartNumber AND [UnitID] = @UnitID".
            If asWhere.Count > 0 Then
                strSelect &= " WHERE " & Join(asWhere.ToArray, " AND ")
            End If

            ' Create command
            Using scCommand As New SqlCommand(strSelect, scConnection, stTransaction)

                ' Add parameters
                scCommand.Parameters.AddRange(aspParams)

                ' Execute the select and fill the DataSet
                Using daAdapter As New SqlDataAdapter(scCommand)
                    ' The rows go into the "SalesInvoiceItem" table of this typed DataSet, as in
                    ' the other DataSet overloads.
                    Dim dsDataSet As New clsDsSMSalesInvoiceItem
                    daAdapter.Fill(dsDataSet, "SalesInvoiceItem")
                    Return dsDataSet
                End Using
            End Using

        Catch Exp As System.Threading.ThreadAbortException

            ' Do not log thread abort exceptions
            Throw

        Catch Exp As Exception

            ' Errors from this method reach the caller as an ApplicationException with the
            ' GetDataSet prefix and the original error kept as InnerException.
            Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & Exp.Message, Exp)
        End Try

    End Function

#End Region

#End Region

End Class
