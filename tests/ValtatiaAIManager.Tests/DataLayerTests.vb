Imports System.Data.SqlClient
Imports Valtatia.AI.Manager

''' <summary>
''' The data classes against the SQL Server stand-in, called as the forms and the service call them.
''' </summary>
<Collection("SQL Server stand-in")>
Public Class DataLayerTests

    ''' <summary>
    ''' Short helper so each filter or update value reads as P(name, value). The tests pass the
    ''' column name with an @ prefix.
    ''' </summary>
    Private Shared Function P(strName As String, objValue As Object) As SqlParameter
        Return New SqlParameter(strName, objValue)
    End Function

    ''' <summary>Empties tables that other tests of the collection (the MYOB forms) leave rows in.</summary>
    Private Shared Sub Clear(ParamArray astrTables() As String)
        ' Tables are emptied in the order given, on one connection and with no transaction. Each
        ' name goes inside square brackets in the DELETE text.
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            For Each strTable As String In astrTables
                Using cmd As New SqlCommand("DELETE FROM [" & strTable & "]", cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ConfigOptionsAsTheServiceReadsThem()
        ' Writes through both overloads: one opens its own connection, the other joins the
        ' caller's connection and transaction. A row from the second overload is kept only once
        ' tx.Commit runs.
        clsDbConfigOptions.Insert("NSLocationID", "7", "NetSuite location")
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using tx As SqlTransaction = cn.BeginTransaction()
                clsDbConfigOptions.Insert(cn, tx, "NSDepartmentID", "3", "NetSuite department")
                tx.Commit()
            End Using
        End Using
        ' Update changes the value for the same key from 7 to 8, so the lookup below must see 8.
        clsDbConfigOptions.Update("NSLocationID", "8", "NetSuite location")
        Dim dt As DataTable = clsDbConfigOptions.GetDataTable()
        Assert.Equal("8", clsDbConfigOptions.GetConfigValue(dt, "NSLocationID"))
        ' A key that is not in the table yields an empty string, not an error.
        Assert.Equal("", clsDbConfigOptions.GetConfigValue(dt, "Missing"))
        ' The pattern goes under the column's parameter name. NS% matches both NSLocationID and
        ' NSDepartmentID, giving 2 rows.
        Assert.Equal(2, clsDbConfigOptions.GetDataTableLike(P("@ConfigKey", "NS%")).Rows.Count)
        ' In descending key order NSLocationID comes first, because L follows D.
        Assert.Equal("NSLocationID", clsDbConfigOptions.GetDataTableSort("ConfigKey DESC").Rows(0)("ConfigKey"))
        ' Deletes again use both overloads. The empty-table check at the end assumes the table
        ' held no other rows when the test began.
        clsDbConfigOptions.Delete("NSLocationID")
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using tx As SqlTransaction = cn.BeginTransaction()
                clsDbConfigOptions.Delete(cn, tx, "NSDepartmentID")
                tx.Commit()
            End Using
        End Using
        Assert.Equal(0, clsDbConfigOptions.GetDataTable().Rows.Count)
    End Sub

    <Fact>
    Public Sub CustomersReplacedInOneTransactionAsTheDownloadDoes()
        ' This row is inserted outside the transaction, so DeleteAll below must remove it along
        ' with any other existing customers.
        clsDbCustomers.Insert("C-OLD", "Old Co", "", "", False, "", "", "", "", "")
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            ' The delete and both inserts run under Serializable isolation and commit together.
            Dim tx As SqlTransaction = cn.BeginTransaction(IsolationLevel.Serializable)
            clsDbCustomers.DeleteAll(cn, tx)
            clsDbCustomers.Insert(cn, tx, Guid.NewGuid(), "C-1", "Acme Pty", "Ann", "Lee", False, "1 Main St", "Carlton", "VIC", "3053", "Australia")
            ' Nothing is passed for the last field, so C-2 has no country. Its True flag marks it
            ' as an individual, which the name check below relies on.
            clsDbCustomers.Insert(cn, tx, Guid.NewGuid(), "C-2", "Bolt Ltd", "Bob", "Ray", True, "", "", "NSW", "", Nothing)
            tx.Commit()
        End Using
        ' Only the two rows inserted inside the transaction remain, because DeleteAll removed
        ' C-OLD.
        Dim dtList As DataTable = clsDbCustomers.GetCustomerList()
        Assert.Equal(2, dtList.Rows.Count)
        ' An individual is listed under first and last name, a company under its name.
        Assert.Equal("Bob Ray", dtList.Select("CustomerNumber='C-2'")(0)("Name"))
        Assert.Equal("Acme Pty", dtList.Select("CustomerNumber='C-1'")(0)("Name"))
        ' A LIKE filter on CompanyName returns the typed table, whose rows expose CustomerNumber
        ' and ID as properties. Ac% matches only Acme Pty.
        Dim dt As clsDbCustomers.clsDtCustomers = clsDbCustomers.GetDataTableLike(P("@CompanyName", "Ac%"))
        Assert.Equal("C-1", dt(0).CustomerNumber)
        ' Update takes the row's Guid ID and sets the column named by each parameter, here State
        ' from VIC to QLD.
        clsDbCustomers.Update(dt(0).ID, P("@State", "QLD"))
        Assert.Equal("QLD", clsDbCustomers.GetDataTable(P("@CustomerNumber", "C-1")).Rows(0)("State"))
        ' In descending company name order, Bolt Ltd comes before Acme Pty.
        Assert.Equal("C-2", clsDbCustomers.GetDataTableSort("CompanyName DESC").Rows(0)("CustomerNumber"))
        ' GetDataSet returns a typed DataSet whose Customers table holds the filtered rows, one
        ' for C-2.
        Assert.Equal(1, clsDbCustomers.GetDataSet(P("@CustomerNumber", "C-2")).Customers.Count)
        ' The IDs come from the list read before the update. They still match, because Update
        ' changes State, not ID.
        For Each dr As DataRow In dtList.Rows
            clsDbCustomers.Delete(CType(dr("ID"), Guid))
        Next
        Assert.Equal(0, clsDbCustomers.GetCustomerList().Rows.Count)
    End Sub

    <Fact>
    Public Sub ItemsAndStocktakeDetailJoin()
        ' Details are cleared before their stocktakes. The list checks below expect no rows from
        ' earlier runs.
        Clear("StocktakeDetails", "Stocktakes")
        Dim guidItem As Guid = Guid.NewGuid()
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Dim tx As SqlTransaction = cn.BeginTransaction()
            ' DeleteAll empties Items in the same transaction, so I-1 is the only row the item
            ' list returns below.
            clsDbItems.DeleteAll(cn, tx)
            clsDbItems.Insert(cn, tx, guidItem, "I-1", "Bolt", "M8 bolt", 12D, 1.5D, True)
            tx.Commit()
        End Using
        Assert.Equal("I-1", clsDbItems.GetItemList().Rows(0)("ItemNumber"))
        ' QtyOnHand is set to 10 so the join below can be checked against a value that differs
        ' from the line's counted Qty of 7.
        clsDbItems.Update(guidItem, P("@QtyOnHand", 10D))

        Dim guidStocktake As Guid = Guid.NewGuid()
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            ' The stocktake header is written with plain SQL and not uploaded (IsUploaded 0).
            ' GetStocktakeList(True) below must still return it.
            Using cmd As New SqlCommand("INSERT INTO [Stocktakes] ([ID], [Reference], [IsUploaded], [DateCreated]) VALUES (@ID, 'ST-1', 0, @Now)", cn)
                cmd.Parameters.AddWithValue("@ID", guidStocktake)
                cmd.Parameters.AddWithValue("@Now", Date.Now)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' Only a detail line whose item ID matches a row in Items survives the join.
        clsDbStocktakeDetails.Insert(guidStocktake, guidItem, "I-1", "Bolt", 7D, False, Date.Now, Nothing)
        ' A line whose item is not in Items drops out of the join.
        clsDbStocktakeDetails.Insert(guidStocktake, Guid.NewGuid(), "I-X", "Gone", 1D, False, Date.Now, Nothing)
        ' The result joins detail lines to Items, giving one row: quantity on hand 10 from Items
        ' beside the counted 7 from the line.
        Dim dtDetail As DataTable = clsDbStocktakeDetails.GetStocktakeDetail(guidStocktake)
        Assert.Equal(1, dtDetail.Rows.Count)
        Assert.Equal(10D, CDec(dtDetail.Rows(0)("QtyOnHand")))
        Assert.Equal(7D, CDec(dtDetail.Rows(0)("Qty")))

        Dim dtList As DataTable = clsDbStocktakes.GetStocktakeList(True)
        Assert.Equal("ST-1", dtList.Rows(0)("Reference"))
        ' Deleting the header must also leave the stocktake list empty when read with False.
        clsDbStocktakes.Delete(guidStocktake)
        Assert.Equal(0, clsDbStocktakes.GetStocktakeList(False).Rows.Count)
        clsDbItems.Delete(guidItem)
        Assert.Equal(0, clsDbItems.GetItemList().Rows.Count)
    End Sub

    <Fact>
    Public Sub OrdersListUploadRollbackAndDelete()
        ' Details are cleared before their orders, so only the orders inserted below are listed.
        Clear("OrderDetails", "Orders")
        ' Insert with Nothing for the ID returns the new row's Guid. SO-1 is not uploaded, while
        ' SO-2 is inserted uploaded with a DateUploaded.
        Dim guidOrder As Guid = clsDbOrders.Insert(Nothing, "SO-1", "C-1", "Acme", "Ref A", "", False, Date.Now.AddDays(-1), Nothing)
        Dim guidUploaded As Guid = clsDbOrders.Insert(Nothing, "SO-2", "C-2", "Bolt", "Ref B", "", True, Date.Now, Date.Now)
        ' Washer is inserted before Bolt, yet the detail read below returns Bolt first. The detail
        ' rows therefore come back in item order, not insert order.
        clsDbOrderDetails.Insert(guidOrder, "SO-1", Guid.NewGuid(), "I-2", "Washer", 5D, Date.Now)
        clsDbOrderDetails.Insert(guidOrder, "SO-1", Guid.NewGuid(), "I-1", "Bolt", 3D, Date.Now)
        ' True limits the list to orders not yet uploaded, so only SO-1 appears.
        Dim dtList As DataTable = clsDbOrders.GetOrderList(True)
        Assert.Equal(1, dtList.Rows.Count)
        Dim dtDetail As DataTable = clsDbOrderDetails.GetOrderDetail(guidOrder)
        Assert.Equal("Bolt", dtDetail.Rows(0)("ItemName"))
        ' frmSaleOrderDetail marks the order uploaded after the MYOB invoice is made.
        clsDbOrders.Update(guidOrder, P("@IsUploaded", True), P("@DateUploaded", Date.Now))
        ' Once SO-1 is also marked uploaded, the list read with True is empty.
        Assert.Equal(0, clsDbOrders.GetOrderList(True).Rows.Count)
        ' SO-2 was created a day after SO-1, so it leads the descending date sort.
        Assert.Equal("SO-2", clsDbOrders.GetDataTableSort("[DateCreated] DESC").Rows(0)("OrderNumber"))
        ' %c% matches the c in Acme and nothing in Bolt, leaving SO-1. The first argument sorts
        ' the matches.
        Assert.Equal("SO-1", clsDbOrders.GetDataTableLikeSort("OrderNumber", P("@CustomerName", "%c%")).Rows(0)("OrderNumber"))
        ' With no filter, the typed data set holds both orders.
        Assert.Equal(2, clsDbOrders.GetDataSetSort("OrderNumber").Orders.Count)
        ' A rolled-back insert leaves no row, though the transaction itself could read it.
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Using tx As SqlTransaction = cn.BeginTransaction()
                clsDbOrders.Insert(cn, tx, Nothing, "SO-X", "C-9", "Nobody", "", "", False, Date.Now, Nothing)
                ' A read given the same connection and transaction sees the uncommitted SO-X row.
                ' After the rollback it is gone, which the empty list at the end confirms.
                Assert.Equal(1, clsDbOrders.GetDataTable(cn, tx, P("@OrderNumber", "SO-X")).Rows.Count)
                tx.Rollback()
            End Using
        End Using
        clsDbOrders.Delete(guidOrder)
        clsDbOrders.Delete(guidUploaded)
        Assert.Equal(0, clsDbOrders.GetOrderList(False).Rows.Count)
    End Sub

    <Fact>
    Public Sub SortChecksRefuseInjectedText()
        ' Sort text is checked before it reaches SQL. A statement separator, the name Price on
        ' order details, and a quote with a comment marker all raise ApplicationException.
        Assert.Throws(Of ApplicationException)(Function() clsDbOrders.GetDataTableSort("OrderNumber; DELETE FROM [Orders]"))
        Assert.Throws(Of ApplicationException)(Function() clsDbOrderDetails.GetDataTableSort("Price"))
        ' Bracketed names, DESC and a comma-separated list pass the check.
        Assert.NotNull(clsDbOrderDetails.GetDataTableSort("[Qty] DESC, ItemName"))
        Assert.Throws(Of ApplicationException)(Function() clsDbItems.GetDataTableSort("ItemName' --"))
    End Sub

    <Fact>
    Public Sub DataSyncQueuedRetriedAndLogged()
        ' cls3rdPartyInterface queues a message as the listener hands it over.
        Dim guidSync As Guid = clsDbDataSyncs.Insert(1, 1, 5, "PO-10", "<PurchaseOrderObject/>", 0, False, False, DateTime.Now, Nothing, Nothing, Nothing)
        ' Filters combine, so a row must match key PO-10 and have IsProcessed False.
        Dim dtFound As DataTable = clsDbDataSyncs.GetDataTable(P("@ObjectDataKey", "PO-10"), P("@IsProcessed", False))
        Assert.Equal(guidSync, dtFound.Rows(0)("ID"))
        ' The argument 3 is compared with the failure count. A fresh message with no failures is
        ' pending.
        Assert.Equal(1, clsDbDataSyncs.GetPendingDataSyncs(3).Rows.Count)
        ' A failure counts a retry and writes a log line, as the service does.
        clsDbDataSyncLogs.Insert(guidSync, 0, "NetSuite refused", Date.Now)
        ' With NoOfFailed raised to 3 and IsFailed set, the same call with 3 below returns no
        ' rows.
        clsDbDataSyncs.Update(guidSync, P("@NoOfFailed", 3), P("@IsFailed", True), P("@DateFailed", Date.Now))
        Assert.Equal(0, clsDbDataSyncs.GetPendingDataSyncs(3).Rows.Count)
        ' Log rows are found through the sync's Guid in DataSyncID.
        Dim dtLog As DataTable = clsDbDataSyncLogs.GetDataTable(P("@DataSyncID", guidSync))
        Assert.Equal("NetSuite refused", dtLog.Rows(0)("Message"))
        Using cn As New SqlConnection(g_strConnectionString)
            cn.Open()
            Dim tx As SqlTransaction = cn.BeginTransaction()
            ' The log row and its sync are deleted in one transaction, the log first.
            clsDbDataSyncLogs.Delete(cn, tx, CType(dtLog.Rows(0)("ID"), Guid))
            clsDbDataSyncs.Delete(cn, tx, guidSync)
            tx.Commit()
        End Using
        ' The sum is zero only if both tables are empty.
        Assert.Equal(0, clsDbDataSyncs.GetDataTable().Rows.Count + clsDbDataSyncLogs.GetDataTable().Rows.Count)
    End Sub

    <Fact>
    Public Sub InterfacesAndMappingsAsTheServiceLoadsThem()
        ' Interface ID 1 is the ID used by the mapping types and mappings below.
        clsDbInterfaces.Insert(1, "BrivoRix - NetSuite", "ERP to NetSuite")
        clsDbInterfaceMappingTypes.Insert(1, "Cost code")
        clsDbInterfaceMappingTypes.Update(1, "Purchase cost code")
        ' The same source value CC1 is mapped under type 1 and type 2, each to a different
        ' destination.
        clsDbInterfaceMappings.Insert(1, 1, "CC1", "Steel", "501", "Materials")
        clsDbInterfaceMappings.Insert(1, 2, "CC1", "Steel", "601", "Sales")
        Dim dtMappings As DataTable = clsDbInterfaceMappings.GetDataTable(New SqlParameter("@InterfaceID", 1))
        ' The lookup keys on mapping type and source value in the loaded table. CC1 gives 501
        ' under type 1 and 601 under type 2, and the unknown CC9 gives an empty string.
        Assert.Equal("501", clsDbInterfaceMappings.GetMappingDestinationValue(dtMappings, 1, "CC1"))
        Assert.Equal("601", clsDbInterfaceMappings.GetMappingDestinationValue(dtMappings, 2, "CC1"))
        Assert.Equal("", clsDbInterfaceMappings.GetMappingDestinationValue(dtMappings, 1, "CC9"))
        Assert.Equal("Purchase cost code", clsDbInterfaceMappingTypes.GetDataTable().Rows(0)("Name"))
        Assert.Equal("BrivoRix - NetSuite", clsDbInterfaces.GetDataTable().Rows(0)("Name"))
        For Each dr As DataRow In dtMappings.Rows
            clsDbInterfaceMappings.Delete(CType(dr("ID"), Guid))
        Next
        clsDbInterfaceMappingTypes.Delete(1)
        ' Delete with no argument clears the interfaces, as the final count of zero shows.
        clsDbInterfaces.Delete()
        Assert.Equal(0, clsDbInterfaceMappings.GetDataTable().Rows.Count + clsDbInterfaces.GetDataTable().Rows.Count)
    End Sub

    <Fact>
    Public Sub ErpCustomersSuppliersAndInvoicesAsTheServiceReadsThem()
        ' ERP customers are keyed by the integer ID that Insert returns, not by a Guid.
        Dim intCustomer As Integer = clsDbSMCustomer.Insert("Acme Pty", 1, Date.Now, "dbo", Date.Now, "dbo", 1, 0, "NS-C1", 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Assert.Equal(intCustomer, CInt(clsDbSMCustomer.GetCustomerByName("Acme Pty").Rows(0)("CustomerID")))
        clsDbSMCustomer.Update(intCustomer, P("@ExternalReference", "NS-C2"))
        Assert.Equal("NS-C2", clsDbSMCustomer.GetCustomerByID(intCustomer).Rows(0)("ExternalReference"))

        Dim intSupplier As Integer
        ' Suppliers are written on the second connection string, g_strConnectionStringBrivoRix,
        ' inside a caller-owned transaction.
        Using cn As New SqlConnection(g_strConnectionStringBrivoRix)
            cn.Open()
            Dim tx As SqlTransaction = cn.BeginTransaction()
            intSupplier = clsDbSMSupplier.Insert(cn, tx, "Steel Co", 1, 1, "NS-S1", Nothing, "dbo", Date.Now, "dbo", Date.Now, 0, 0, 1, Nothing, True, False,
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False)
            tx.Commit()
        End Using
        Assert.Equal("NS-S1", clsDbSMSupplier.GetSupplierByName("Steel Co").Rows(0)("ExternalReference"))
        Assert.Equal(1, clsDbSMSupplier.GetDataTableLike(P("@Name", "Steel%")).Rows.Count)
        ' IsMill is set to False through a parameter and read back by ID.
        clsDbSMSupplier.Update(intSupplier, P("@IsMill", False))
        Assert.False(CBool(clsDbSMSupplier.GetSupplierByID(intSupplier).Rows(0)("IsMill")))

        Dim intInvoice As Integer = clsDbSMSalesInvoice.Insert("INV-1", "", 1, Date.Today, 2, intCustomer, Nothing, "PO 7", Nothing, 1, Nothing, 1.0, Nothing, Nothing, Nothing, Nothing, "", False, Nothing, Nothing, "dbo", Date.Now, "dbo", Date.Now, 1, False, Nothing, Nothing)
        Dim intLine As Integer = clsDbSMSalesInvoiceItem.Insert(intInvoice, Nothing, Nothing, 1, "Beam", Nothing, 6.0, 0, 40.0, 0, "", Nothing, Nothing, 3, 2.0, 0, 1, 100.0, 100.0, 0, 0, 0, Nothing, 10.0, 20.0, 20.0, 200.0, 220.0, "", 1, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' The invoice ID is passed as text, and the filter still finds the invoice's line.
        Dim dtLines As DataTable = clsDbSMSalesInvoiceItem.GetDataTable(New SqlParameter("@SalesInvoiceID", intInvoice.ToString()))
        Assert.Equal("Beam", dtLines.Rows(0)("Description"))
        ' Accepted sort text may mix case and bracketed names.
        Assert.Equal("INV-1", clsDbSMSalesInvoice.GetDataTableSort("invoicedate desc, [Name]").Rows(0)("Name"))
        Assert.Throws(Of ApplicationException)(Function() clsDbSMSalesInvoice.GetDataTableSort("Name; DROP TABLE [SalesInvoice]"))
        ' The line, invoice, supplier and customer are deleted in that order, the line before its
        ' invoice.
        clsDbSMSalesInvoiceItem.Delete(intLine)
        clsDbSMSalesInvoice.Delete(intInvoice)
        clsDbSMSupplier.Delete(intSupplier)
        clsDbSMCustomer.Delete(intCustomer)
        Assert.Equal(0, clsDbSMSalesInvoice.GetDataTable().Rows.Count + clsDbSMSupplier.GetDataTable().Rows.Count + clsDbSMCustomer.GetDataTable().Rows.Count)
    End Sub
End Class

''' <summary>
''' Typed message DataSets read XML whose root is named after the set, with one child element per
''' table row.
''' </summary>
Public Class MessageDataSetTests
    <Fact>
    Public Sub MessagesReadIntoTheirTypedDataSets()
        Dim dsSupplier As New SupplierObject()
        ' The XML reader decodes &amp;, so the name comes back as Steel & Co.
        dsSupplier.ReadXml(New StringReader("<SupplierObject><Supplier><Name>Steel &amp; Co</Name><CurrencyID>2</CurrencyID><IsMill>false</IsMill><ExternalReference>55</ExternalReference></Supplier></SupplierObject>"))
        Assert.Equal("Steel & Co", dsSupplier.Supplier(0).Name)
        Assert.Equal(2, dsSupplier.Supplier(0).CurrencyID)
        ' TaxCodeID is absent from the XML, so it holds DBNull. The typed getter then throws
        ' StrongTypingException, so check IsTaxCodeIDNull before reading it.
        Assert.True(dsSupplier.Supplier(0).IsTaxCodeIDNull())
        Assert.Throws(Of StrongTypingException)(Function() dsSupplier.Supplier(0).TaxCodeID)

        Dim dsOrder As New PurchaseOrderObject()
        dsOrder.ReadXml(New StringReader("<PurchaseOrderObject><PurchaseOrder><PurchaseOrderID>7</PurchaseOrderID><Name>PO-7</Name><SupplierID>3</SupplierID><ItemLocationID>1</ItemLocationID><CurrencyID>1</CurrencyID></PurchaseOrder>" &
                                         "<PurchaseOrderItem><PurchaseOrderItemID>1</PurchaseOrderItemID><PurchaseOrderID>7</PurchaseOrderID><Description>Beam</Description><ItemLocationID>1</ItemLocationID></PurchaseOrderItem></PurchaseOrderObject>"))
        Assert.Equal("PO-7", dsOrder.PurchaseOrder(0).Name)
        Assert.Equal("Beam", dsOrder.PurchaseOrderItem(0).Description)
        ' Header and item elements go into separate tables. PurchaseOrderID 7 ties the item to its
        ' header.
        Assert.Equal(7, dsOrder.PurchaseOrderItem(0).PurchaseOrderID)
    End Sub
End Class
