' Reads rows of the SalesInvoiceItem table into new clsDsSMSalesInvoiceItem datasets, deletes rows
' by SalesInvoiceItemID, and declares the typed table class that holds them. Every read builds one
' SELECT over the same 36 columns, optionally adds a WHERE built from the caller's SqlParameters,
' and fills the table named "SalesInvoiceItem" through a SqlDataAdapter on the caller's connection
' and transaction. Deletes run either on a private connection or on the caller's connection, with
' or without a transaction. All methods rethrow a ThreadAbortException unchanged and wrap any
' other failure in an ApplicationException whose inner exception is the original.
Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem

#Region " CREATE "

#End Region

#Region " READ "

  Friend Shared Function GetDataSetLikeSort(ByVal strOrderBy As String, _
                                            ByVal scConnection As SqlConnection, _
                                            ByVal stTransaction As SqlTransaction, _
                                            ByVal ParamArray aspParams() As SqlParameter) _
                                               As clsDsSMSalesInvoiceItem
    Try
      Dim strSQL As String

      ' Collects one predicate per parameter. The predicates are joined with AND, so every
      ' condition must hold for a row to be returned.
      Dim aList As New List(Of String)
      strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], " & _
                "[Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], " & _
                "[ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], " & _
                "[UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
                "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], " & _
                "[LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"


      ' Add parameters
      For Each pParam As SqlParameter In aspParams
        ' Each parameter name doubles as the column name once the '@' is trimmed, so "@ItemID"
        ' filters [ItemID]. A name without '@' is thrown here inside the Try, so the caller
        ' receives it wrapped in the "Error retrieving data" ApplicationException.
        If Not pParam.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
        End If

        ' Check for LIKE parameter. Can be used to filter database without
        ' using multiple sets of SELECT statements
        If TypeOf (pParam.Value) Is String Then
          ' Only a String value gets LIKE, so the caller supplies any wildcards in the value
          ' itself; "ABC%" matches values starting with ABC. A value of Nothing or DBNull is not a
          ' String and falls to the = branch.
          aList.Add("[" & pParam.ParameterName.Trim("@") & "] LIKE " & pParam.ParameterName)
        Else
          aList.Add("[" & pParam.ParameterName.Trim("@") & "] = " & pParam.ParameterName)
        End If
      Next
      ' With no parameters, no WHERE is added and every row in the table is returned, in
      ' strOrderBy order.
      If aList.Count > 0 Then strSQL &= " WHERE " & Join(aList.ToArray, " AND ")

      ' Order by
      If InStr(strOrderBy, ";") > 0 OrElse InStr(strOrderBy, "--") > 0 OrElse InStr(strOrderBy, "/*") > 0 OrElse InStr(strOrderBy, "'") > 0 Then
        Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)
      End If
      strSQL &= " ORDER BY " & strOrderBy

      Using scmdTemp As New SqlCommand(strSQL, scConnection, stTransaction)
        ' The caller's SqlParameter objects are attached to this command as they are. Their names
        ' must match the placeholders built above one for one.
        scmdTemp.Parameters.AddRange(aspParams)
        Using sdaTemp As New SqlDataAdapter(scmdTemp)

          ' Fill dataset
          GetDataSetLikeSort = New clsDsSMSalesInvoiceItem
          ' Fill opens the connection itself if it is closed and restores it afterwards. When
          ' stTransaction is given, the connection must already be open and own that transaction.
          ' Rows land in the table named "SalesInvoiceItem" of the new dataset.
          sdaTemp.Fill(GetDataSetLikeSort, "SalesInvoiceItem")

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException

      ' Rethrown bare so a thread abort keeps its own type instead of being wrapped like ordinary
      ' errors below.
      Throw

    Catch ex As Exception
      ' Keeps the original exception as InnerException and adds the table name to the message, so
      ' callers can catch one exception type for any read failure.
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Function

  ''' <summary>
  ''' Loads at most the row whose primary-key column matches intSalesInvoiceItemID. An unknown id
  ''' yields a dataset whose SalesInvoiceItem table is empty rather than an error.
  ''' </summary>
  Friend Shared Function GetDataSet(ByVal scConnection As SqlConnection, _
                                    ByVal stTransaction As SqlTransaction, _
                                    ByVal intSalesInvoiceItemID As Integer) _
                                       As clsDsSMSalesInvoiceItem
    Try
      Dim strSQL As String

      strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], " & _
                "[Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], " & _
                "[ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], " & _
                "[UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
                "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], " & _
                "[LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]" & _
              " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

      Using scmdTemp As New SqlCommand(strSQL, scConnection, stTransaction)
        ' AddWithValue infers the SQL type from the Integer argument, so the id is sent as an int.
        scmdTemp.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
        Using sdaTemp As New SqlDataAdapter(scmdTemp)

          ' Fill dataset
          GetDataSet = New clsDsSMSalesInvoiceItem
          ' The returned dataset is always new, so rows from earlier calls never mix with these.
          sdaTemp.Fill(GetDataSet, "SalesInvoiceItem")

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetDataSet: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Function

  ''' <summary>
  ''' Runs exactly the same query as GetDataSet for one id. It differs only in the method name
  ''' reported in its error message.
  ''' </summary>
  Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
                                   ByVal stTransaction As SqlTransaction, _
                                   ByVal intSalesInvoiceItemID As Integer) _
                                      As clsDsSMSalesInvoiceItem
    Try
      Dim strSQL As String

      strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], " & _
                "[Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], " & _
                "[ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], " & _
                "[UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
                "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], " & _
                "[LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]" & _
              " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

      Using scmdTemp As New SqlCommand(strSQL, scConnection, stTransaction)
        scmdTemp.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
        Using sdaTemp As New SqlDataAdapter(scmdTemp)

          ' Fill dataset
          GetRecord = New clsDsSMSalesInvoiceItem
          sdaTemp.Fill(GetRecord, "SalesInvoiceItem")

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Function

  Friend Shared Function GetRecord(ByVal scConnection As SqlConnection, _
                                   ByVal stTransaction As SqlTransaction, _
                                   ByVal ParamArray aspParams() As SqlParameter) _
                                      As clsDsSMSalesInvoiceItem
    Try
      Dim strSQL As String

      Dim aList As New List(Of String)
      strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], " & _
                "[Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], " & _
                "[ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], " & _
                "[UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
                "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], " & _
                "[LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"


      ' Add parameters
      For Each pParam As SqlParameter In aspParams
        If Not pParam.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
        End If

        ' No type check is made here, so string filters are exact matches; callers wanting
        ' wildcard matching use GetRecordLike.
        aList.Add("[" & pParam.ParameterName.Trim("@") & "] = " & pParam.ParameterName)
      Next
      If aList.Count > 0 Then strSQL &= " WHERE " & Join(aList.ToArray, " AND ")

      Using scmdTemp As New SqlCommand(strSQL, scConnection, stTransaction)
        scmdTemp.Parameters.AddRange(aspParams)
        Using sdaTemp As New SqlDataAdapter(scmdTemp)

          ' Fill dataset
          GetRecord = New clsDsSMSalesInvoiceItem
          sdaTemp.Fill(GetRecord, "SalesInvoiceItem")

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Function

  ''' <summary>
  ''' Same filter rules as GetDataSetLikeSort, with LIKE for String values and = otherwise, but
  ''' without an ORDER BY, so row order is whatever the server returns.
  ''' </summary>
  Friend Shared Function GetRecordLike(ByVal scConnection As SqlConnection, _
                                       ByVal stTransaction As SqlTransaction, _
                                       ByVal ParamArray aspParams() As SqlParameter) _
                                          As clsDsSMSalesInvoiceItem
    Try
      Dim strSQL As String

      Dim aList As New List(Of String)
      strSQL = "SELECT [SalesInvoiceItemID], [SalesInvoiceID], [SalesOrderItemID], [TransActionLineID], [LineTypeID], " & _
                "[Description], [ItemID], [Length], [Width], [Weight], [Area], [CustomerPartNumber], [DeliveryDate], " & _
                "[ItemLocationID], [CostCodeID], [InvoicedQuantity], [DeliveredInFull], [UnitID], [OriginalUnitPrice], " & _
                "[UnitPrice], [DiscountPercent], [OriginalDiscountValue], [DiscountValue], [TaxCodeID], [TaxPercent], " & _
                "[OriginalTaxValue], [TaxValue], [OriginalValue], [Value], [Notes], " & _
                "[LineNumber], [ContractID], [ContractInvoiceScheduleID], [ContractMarkPhaseLotID], [MarkID], [QSAnalysisCategoryID] FROM [SalesInvoiceItem]"


      ' Add parameters
      For Each pParam As SqlParameter In aspParams
        If Not pParam.ParameterName.StartsWith("@") Then
          Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & pParam.ParameterName)
        End If

        ' Check for LIKE parameter. Can be used to filter database without
        ' using multiple sets of SELECT statements
        If TypeOf (pParam.Value) Is String Then
          aList.Add("[" & pParam.ParameterName.Trim("@") & "] LIKE " & pParam.ParameterName)
        Else
          aList.Add("[" & pParam.ParameterName.Trim("@") & "] = " & pParam.ParameterName)
        End If
      Next
      ' An empty aspParams gives an unfiltered SELECT of all rows.
      If aList.Count > 0 Then strSQL &= " WHERE " & Join(aList.ToArray, " AND ")

      Using scmdTemp As New SqlCommand(strSQL, scConnection, stTransaction)
        scmdTemp.Parameters.AddRange(aspParams)
        Using sdaTemp As New SqlDataAdapter(scmdTemp)

          ' Fill dataset
          GetRecordLike = New clsDsSMSalesInvoiceItem
          sdaTemp.Fill(GetRecordLike, "SalesInvoiceItem")

        End Using
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.GetRecord: Error retrieving data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Function

#End Region

#Region " UPDATE "

#End Region

#Region " DELETE "

  ''' <summary>
  ''' Opens and owns its own connection from g_strConnectionStringBrivoRix, so the delete commits on
  ''' its own and cannot join a caller's transaction. An id with no row deletes nothing and raises
  ''' no error.
  ''' </summary>
  Friend Shared Sub Delete(ByVal intSalesInvoiceItemID As Integer)
    Try
      Dim strSQL As String

      strSQL = "DELETE FROM [SalesInvoiceItem]" & _
              " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

      ' The connection is created, opened and disposed here. Any uncommitted caller transaction on
      ' another connection cannot see or undo this delete.
      Using scnTemp As New SqlConnection(g_strConnectionStringBrivoRix)
        ' Opened explicitly because ExecuteNonQuery, unlike the adapter's Fill, needs an already
        ' open connection.
        scnTemp.Open()
        Using scmdTemp As New SqlCommand(strSQL, scnTemp)
          scmdTemp.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
          ' The affected-row count is discarded, so callers cannot tell whether a row existed.
          scmdTemp.ExecuteNonQuery()
        End Using
        scnTemp.Close()
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.Delete: Error deleting data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Sub

  ''' <summary>
  ''' Runs on the caller's connection, which must already be open; this method neither opens nor
  ''' closes it. If that connection has a pending local transaction, ADO.NET refuses to execute a
  ''' command without one, so use the transaction overload in that case.
  ''' </summary>
  Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
                           ByVal intSalesInvoiceItemID As Integer)
    Try
      Dim strSQL As String

      strSQL = "DELETE FROM [SalesInvoiceItem]" & _
              " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

      Using scmdTemp As New SqlCommand(strSQL, scConnection)
        scmdTemp.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
        ' Deleting an id that does not exist affects zero rows and raises nothing.
        scmdTemp.ExecuteNonQuery()
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.Delete: Error deleting data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Sub

  ''' <summary>
  ''' Enlists the delete in the caller's transaction on the caller's open connection. The change
  ''' becomes permanent only when the caller commits, and a rollback undoes it together with the
  ''' rest of the transaction.
  ''' </summary>
  Friend Shared Sub Delete(ByVal scConnection As SqlConnection, _
                           ByVal stTransaction As SqlTransaction, _
                           ByVal intSalesInvoiceItemID As Integer)
    Try
      Dim strSQL As String

      strSQL = "DELETE FROM [SalesInvoiceItem]" & _
              " WHERE [SalesInvoiceItemID] = @SalesInvoiceItemID"

      Using scmdTemp As New SqlCommand(strSQL, scConnection, stTransaction)
        scmdTemp.Parameters.AddWithValue("@SalesInvoiceItemID", intSalesInvoiceItemID)
        ' A failure here is wrapped and thrown, but the transaction is left as it was. Committing
        ' or rolling back stays with the caller.
        scmdTemp.ExecuteNonQuery()
      End Using

    Catch ex As System.Threading.ThreadAbortException

      Throw

    Catch ex As Exception
      Throw New ApplicationException("clsDbSMSalesInvoiceItem.Delete: Error deleting data from table ""SalesInvoiceItem"": " & ex.Message, ex)

    End Try
  End Sub

#End Region

#Region " TABLE CLASS "

  Friend Partial Class clsDtSMSalesInvoiceItem
    Inherits TypedTableBase(Of clsDrSMSalesInvoiceItem)

    ''' <summary>
    ''' Holds one DataColumn reference per selected column, 36 in all and in the same order as the
    ''' SELECT lists above. Adding a column means changing every SELECT string as well as adding a
    ''' field and property here.
    ''' </summary>
    Private m_dcSalesInvoiceItemID As DataColumn
    Private m_dcSalesInvoiceID As DataColumn
    Private m_dcSalesOrderItemID As DataColumn
    Private m_dcTransActionLineID As DataColumn
    Private m_dcLineTypeID As DataColumn
    Private m_dcDescription As DataColumn
    Private m_dcItemID As DataColumn
    Private m_dcLength As DataColumn
    Private m_dcWidth As DataColumn
    Private m_dcWeight As DataColumn
    Private m_dcArea As DataColumn
    Private m_dcCustomerPartNumber As DataColumn
    Private m_dcDeliveryDate As DataColumn
    Private m_dcItemLocationID As DataColumn
    Private m_dcCostCodeID As DataColumn
    Private m_dcInvoicedQuantity As DataColumn
    Private m_dcDeliveredInFull As DataColumn
    Private m_dcUnitID As DataColumn
    Private m_dcOriginalUnitPrice As DataColumn
    Private m_dcUnitPrice As DataColumn
    Private m_dcDiscountPercent As DataColumn
    Private m_dcOriginalDiscountValue As DataColumn
    Private m_dcDiscountValue As DataColumn
    Private m_dcTaxCodeID As DataColumn
    Private m_dcTaxPercent As DataColumn
    Private m_dcOriginalTaxValue As DataColumn
    Private m_dcTaxValue As DataColumn
    Private m_dcOriginalValue As DataColumn
    Private m_dcValue As DataColumn
    Private m_dcNotes As DataColumn
    Private m_dcLineNumber As DataColumn
    Private m_dcContractID As DataColumn
    Private m_dcContractInvoiceScheduleID As DataColumn
    Private m_dcContractMarkPhaseLotID As DataColumn
    Private m_dcMarkID As DataColumn
    Private m_dcQSAnalysisCategoryID As DataColumn

    ''' <summary>
    ''' Names the table "SalesInvoiceItem", the same name the adapters fill. A dataset holding this
    ''' table therefore receives those rows instead of getting a plain untyped table.
    ''' </summary>
    Public Sub New()
      Me.TableName = "SalesInvoiceItem"
      ' BeginInit defers constraint and expression checks until EndInit, so InitClass can define
      ' the columns in any order.
      Me.BeginInit()
      Me.InitClass()
      Me.EndInit()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table but no columns or rows. CaseSensitive,
    ''' Locale and Namespace are copied only where the source differs from its DataSet; otherwise
    ''' this table takes them from the dataset it joins.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
      Me.TableName = table.TableName
      ' table.DataSet is read unconditionally, so the source table must belong to a DataSet or
      ' this throws a NullReferenceException.
      If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
        Me.Locale = table.Locale
      End If
      If (table.Namespace <> table.DataSet.Namespace) Then
        Me.Namespace = table.Namespace
      End If
      ' Prefix and MinimumCapacity are copied unconditionally, unlike the three settings compared
      ' above.
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
    End Sub

    ''' <summary>
    ''' Used when a serialized table is rebuilt. InitVars runs only after the base constructor has
    ''' restored the table's contents from info.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, _
                      ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
      Me.InitVars()
    End Sub

    Public ReadOnly Property SalesInvoiceItemIDColumn() As DataColumn
      Get
        Return m_dcSalesInvoiceItemID
      End Get
    End Property

    Public ReadOnly Property SalesInvoiceIDColumn() As DataColumn
      Get
        Return m_dcSalesInvoiceID
      End Get
    End Property

    Public ReadOnly Property SalesOrderItemIDColumn() As DataColumn
      Get
        Return m_dcSalesOrderItemID
      End Get
    End Property

    Public ReadOnly Property TransActionLineIDColumn() As DataColumn
      Get
        Return m_dcTransActionLineID
      End Get
    End Property

    Public ReadOnly Property LineTypeIDColumn() As DataColumn
      Get
        Return m_dcLineTypeID
      End Get
    End Property

    Public ReadOnly Property DescriptionColumn() As DataColumn
      Get
        Return m_dcDescription
      End Get
    End Property

    Public ReadOnly Property ItemIDColumn() As DataColumn
      Get
        Return m_dcItemID
      End Get
    End Property

    Public ReadOnly Property LengthColumn() As DataColumn
      Get
        Return m_dcLength
      End Get
    End Property

    Public ReadOnly Property WidthColumn() As DataColumn
      Get
        Return m_dcWidth
      End Get
    End Property

    Public ReadOnly Property WeightColumn() As DataColumn
      Get
        Return m_dcWeight
      End Get
    End Property

    Public ReadOnly Property AreaColumn() As DataColumn
      Get
        Return m_dcArea
      End Get
    End Property

    Public ReadOnly Property CustomerPartNumberColumn() As DataColumn
      Get
        Return m_dcCustomerPartNumber
      End Get
    End Property

    Public ReadOnly Property DeliveryDateColumn() As DataColumn
      Get
        Return m_dcDeliveryDate
      End Get
    End Property

    Public ReadOnly Property ItemLocationIDColumn() As DataColumn
      Get
        Return m_dcItemLocationID
      End Get
    End Property

    Public ReadOnly Property CostCodeIDColumn() As DataColumn
      Get
        Return m_dcCostCodeID
      End Get
    End Property

    Public ReadOnly Property InvoicedQuantityColumn() As DataColumn
      Get
        Return m_dcInvoicedQuantity
      End Get
    End Property

    Public ReadOnly Property DeliveredInFullColumn() As DataColumn
      Get
        Return m_dcDeliveredInFull
      End Get
    End Property

    Public ReadOnly Property UnitIDColumn() As DataColumn
      Get
        Return m_dcUnitID
      End Get
    End Property

    Public ReadOnly Property OriginalUnitPriceColumn() As DataColumn
      Get
        Return m_dcOriginalUnitPrice
      End Get
    End Property

    Public ReadOnly Property UnitPriceColumn() As DataColumn
      Get
        Return m_dcUnitPrice
      End Get
    End Property

    Public ReadOnly Property DiscountPercentColumn() As DataColumn
      Get
        Return m_dcDiscountPercent
      End Get
    End Property

    Public ReadOnly Property OriginalDiscountValueColumn() As DataColumn
      Get
        Return m_dcOriginalDiscountValue
      End Get
    End Property

    Public ReadOnly Property DiscountValueColumn() As DataColumn
      Get
        Return m_dcDiscountValue
      End Get
    End Property

    Public ReadOnly Property TaxCodeIDColumn() As DataColumn
      Get
        Return m_dcTaxCodeID
      End Get
    End Property

    Public ReadOnly Property TaxPercentColumn() As DataColumn
      Get
        Return m_dcTaxPercent
      End Get
    End Property

    Public ReadOnly Property OriginalTaxValueColumn() As DataColumn
      Get
        Return m_dcOriginalTaxValue
      End Get
    End Property

    Public ReadOnly Property TaxValueColumn() As DataColumn
      Get
        Return m_dcTaxValue
      End Get
    End Property

    Public ReadOnly Property OriginalValueColumn() As DataColumn
      Get
        Return m_dcOriginalValue
      End Get
    End Property

    Public ReadOnly Property ValueColumn() As DataColumn
      Get
        Return m_dcValue
      End Get
    End Property

    Public ReadOnly Property NotesColumn() As DataColumn
      Get
        Return m_dcNotes
      End Get
    End Property

    Public ReadOnly Property LineNumberColumn() As DataColumn
      Get
        Return m_dcLineNumber
      End Get
    End Property

    Public ReadOnly Property ContractIDColumn() As DataColumn
      Get
        Return m_dcContractID
      End Get
    End Property

    Public ReadOnly Property ContractInvoiceScheduleIDColumn() As DataColumn
      Get
        Return m_dcContractInvoiceScheduleID
      End Get
    End Property

    Public ReadOnly Property ContractMarkPhaseLotIDColumn() As DataColumn
      Get
        Return m_dcContractMarkPhaseLotID
      End Get
    End Property

    Public ReadOnly Property MarkIDColumn() As DataColumn
      Get
        Return m_dcMarkID
      End Get
    End Property

    Public ReadOnly Property QSAnalysisCategoryIDColumn() As DataColumn
      Get
        Return m_dcQSAnalysisCategoryID
      End Get
    End Property

    ''' <summary>
    ''' Gets the number of rows in the table.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
      Get
        ' Rows.Count includes rows marked Deleted until AcceptChanges runs. After one row of three
        ' is deleted, it still reports 3.
        Return Me.Rows.Count
      End Get
    End Property

    ''' <summary>
    ''' Returns the row at the specified index.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As clsDrSMSalesInvoiceItem
      Get
        ' The index must lie from 0 to Count - 1, or the row collection throws. The cast fails if
        ' the row at that position is not a clsDrSMSalesInvoiceItem.
        Return CType(Me.Rows(index), clsDrSMSalesInvoiceItem)
      End Get
    End Property

    ''' <summary>
    ''' Both events use the SalesInvoiceItemRowChangeEventHandler delegate, so one handler method
    ''' can subscribe to either.
    ''' </summary>
    Public Event SalesInvoiceItemRowChanging As SalesInvoiceItemRowChangeEventHandler

    Public Event SalesInvoiceItemRowChanged As SalesInvoiceItemRowChangeEventHandler

  End Class

#End Region

End Class
