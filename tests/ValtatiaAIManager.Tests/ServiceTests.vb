Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports System.Xml
Imports Valtatia.AI.Manager
Imports WelreRix.Integration

''' <summary>
''' The service's parts against the stand-ins: the SQL Server stand-in (port 14392: "Interface", and "Erp" with the
''' ERP library stand-in's tables) and the NetSuite stand-in (port 14393) holding customers and vendors of subsidiary 2:
''' one of each that the ERP knows (101, 201), one it doesn't (102, 202), one it knows under an old reference (103, 203);
''' purchase order PO-HELD (job reference field 889) with an item receipt made from it, and invoice INV-HELD (field 891) with a credit memo made from it.
''' </summary>
Public NotInheritable Class ServiceStandIns
    Implements IDisposable

    ''' <summary>
    ''' The processes and the single ValtatiaAIService live for the whole test class and are shared
    ''' by every test in it, so what one test queues or changes can still be there for the next.
    ''' </summary>
    Public ReadOnly Sql As SqlServerStandIn
    Public ReadOnly NetSuite As StandInProcess
    Public ReadOnly Service As New ValtatiaAIService
    ''' <summary>
    ''' GetTempFileName creates the empty file at once; the constructor overwrites it with the
    ''' NetSuite records and Dispose deletes it.
    ''' </summary>
    Private ReadOnly m_strDataFile As String = Path.GetTempFileName()

    Public Sub New()
        ' Starts SQL Server on port 14392 with the Interface database from its schema and the Erp
        ' database from the ERP schema and then the ERP library's table script, in that order.
        Sql = SqlServerStandIn.Start(14392, "Interface=" & SqlServerStandIn.InterfaceSchema, "Erp=" & SqlServerStandIn.ErpSchema, "Erp=" & SqlServerStandIn.RepoPath("stubs/ACELibrary/ErpTables.sql"))
        Dim strRecords As String = ""
        ' Each entry is "Type internalId Name…": splitting on spaces gives the record type in a(0)
        ' and the id in a(1), and the rest is joined back as the company name, e.g. "Vendor 203
        ' Changed Co" gives Vendor, 203 and "Changed Co"; all six are active in subsidiary 2.
        For Each rec In {"Customer 101 Harbour Joinery Ltd", "Customer 102 Northgate Builders", "Customer 103 Changed Co", "Vendor 201 Timber Supplies Co", "Vendor 202 Quarry Stone", "Vendor 203 Changed Co"}
            Dim a() As String = rec.Split(" "c)
            strRecords &= String.Format("<record xsi:type=""r:{0}"" internalId=""{1}""><r:companyName>{2}</r:companyName><r:subsidiary internalId=""2""/><r:isInactive>false</r:isInactive></record>", a(0), a(1), String.Join(" ", a.Skip(2)))
        Next
        ' The purchase order keeps its job reference in custom field 889 and the invoice its
        ' number in 891, the same ids given as options below; the receipt and the credit memo
        ' point back to them through createdFrom.
        strRecords &= "<record xsi:type=""t:PurchaseOrder"" internalId=""301""><t:customFieldList><c:customField xsi:type=""c:StringCustomFieldRef"" internalId=""889""><c:value>PO-HELD</c:value></c:customField></t:customFieldList></record>" &
            "<record xsi:type=""t:ItemReceipt"" internalId=""302""><t:createdFrom internalId=""301""/></record>" &
            "<record xsi:type=""s:Invoice"" internalId=""303""><s:customFieldList><c:customField xsi:type=""c:StringCustomFieldRef"" internalId=""891""><c:value>INV-HELD</c:value></c:customField></s:customFieldList></record>" &
            "<record xsi:type=""m:CreditMemo"" internalId=""304""><m:createdFrom internalId=""303""/></record>"
        ' The root declares every prefix the records use (r, t, s, m, c); if one were missing the
        ' data file would not be well-formed XML.
        File.WriteAllText(m_strDataFile, "<records xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:r=""urn:relationships_2018_2.lists.webservices.netsuite.com"" " &
            "xmlns:t=""urn:purchases_2018_2.transactions.webservices.netsuite.com"" xmlns:s=""urn:sales_2018_2.transactions.webservices.netsuite.com"" xmlns:m=""urn:customers_2018_2.transactions.webservices.netsuite.com"" xmlns:c=""urn:core_2018_2.platform.webservices.netsuite.com"">" & strRecords & "</records>")
        NetSuite = New StandInProcess("NetSuite", "--port 14393 --data """ & m_strDataFile & """")

        ' The Execute calls below are given these connection strings, so they must be set first.
        g_strConnectionString = Sql.ConnectionString("Interface")
        g_strConnectionStringBrivoRix = Sql.ConnectionString("Erp")
        With g_AppSettings
            .SQLServerNameBrivoRix = "127.0.0.1,14392" : .SQLDBNameBrivoRix = "Erp" : .SQLUseWindowAuthBrivoRix = False
            .SQLUserNameBrivoRix = "sa" : .SQLUserPassBrivoRix = "StandIn1" : .SQLConnectionTimeOutBrivoRix = "15"
            .SMUserName = "Admin" : .SMDefaultCurrencyID = "1" : .SMCustomerTypeID = "1" : .SMSupplierTypeID = "1" : .ScheduleTimeCustomerSupplier = "11:00 PM"
            .NSApiUrl = "http://127.0.0.1:14393/services/NetSuitePort_2018_2" : .NSUseTBA = True : .NSAccountID = "TSTDRV1"
            .NSConsumerKey = "ck" : .NSConsumerSecret = "cs" : .NSTokenID = "tk" : .NSTokenSecret = "ts"
        End With
        ' The proxy reads its web service address from this application setting, so it is pointed
        ' at the local port as well.
        Global.Valtatia.AI.Manager.My.MySettings.Default("Valtatia_AI_Manager_com_netsuite_webservices_NetSuiteService") = g_AppSettings.NSApiUrl

        ' Each option is split on "=" into key and value; the field ids 889, 890 and 891 match the
        ' custom fields in the NetSuite data.
        For Each opt In {"NSSubsidiarySecondaryID=2", "NSPOJobRefFieldID=889", "NSBrivoRixIDFieldID=890", "NSBrivoRixInvoiceNoFieldID=891", "NSSaleNoOfPieceFieldID=892", "NSPOTypeFieldID=887", "NSPOTypeID=3"}
            clsDbConfigOptions.Insert(opt.Split("="c)(0), opt.Split("="c)(1), Nothing)
        Next
        ' Both mappings take ERP value '7', the cost code on the order and invoice lines, one for
        ' mapping type 1 and one for type 2.
        Execute(g_strConnectionString, "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [DestinationValue]) VALUES (NEWID(), 1, 1, '7', '55')")
        Execute(g_strConnectionString, "INSERT INTO [InterfaceMappings] ([ID], [InterfaceID], [MappingTypeID], [SourceValue], [DestinationValue]) VALUES (NEWID(), 1, 2, '7', '66')")
        ' Harbour Joinery Ltd already carries reference 101, so it matches NetSuite customer 101;
        ' Changed Co carries 'old', which the download replaces with 103.
        Execute(g_strConnectionStringBrivoRix, "INSERT INTO [Customer] ([Name], [CurrencyID], [Version], [ExternalReference]) VALUES ('Harbour Joinery Ltd', 1, 1, '101'), ('Changed Co', 1, 1, 'old')")
        ' Gone Timber, inserted second, is the supplier 2 of the refused-order test: its reference
        ' 999 matches no NetSuite vendor.
        Execute(g_strConnectionStringBrivoRix, "INSERT INTO [Supplier] ([Name], [CurrencyID], [Version], [ExternalReference]) VALUES ('Timber Supplies Co', 1, 1, '201'), ('Gone Timber', 1, 1, '999'), ('Changed Co', 1, 1, 'old')")
        ' Invoice 5 gets its line now, because the first sync test queues SalesInvoiceID 5.
        AddInvoiceLine(5)

        ' Called last, so the service reads the settings and options stored above.
        Service.LoadLocalVariables()
        Service.IniBrivoRixNetSuiteVariables()
    End Sub

    ''' <summary>An invoice line on the ERP invoice: 2 pieces, 100 before tax, 20 tax, cost code 7.</summary>
    Public Shared Sub AddInvoiceLine(ByVal intSalesInvoiceID As Integer)
        ' Two pieces at a unit price of 50 make 100 before tax and 20 tax at 20 percent, 120 in
        ' all, which is the grossAmt the sync test expects; @p0 is the invoice id.
        Execute(g_strConnectionStringBrivoRix, "INSERT INTO [SalesInvoiceItem] ([SalesInvoiceID], [Description], [InvoicedQuantity], [Value], [TaxValue], [CostCodeID], [LineTypeID], [Length], [Width], [Weight], [Area], [DeliveredInFull], [UnitID], " &
                "[OriginalUnitPrice], [UnitPrice], [OriginalDiscountValue], [DiscountValue], [TaxPercent], [OriginalTaxValue], [OriginalValue]) VALUES (@p0, 'Oak beam', 2, 100, 20, 7, 1, 0, 0, 0, 0, 1, 1, 50, 50, 0, 0, 20, 20, 100)", intSalesInvoiceID)
    End Sub

    Public Shared Function Execute(ByVal strConnection As String, ByVal strSQL As String, ByVal ParamArray values() As Object) As Object
        Using cn As New SqlConnection(strConnection), cmd As New SqlCommand(strSQL, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Stops NetSuite before SQL Server and then deletes the data file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        NetSuite.Dispose()
        Sql.Dispose()
        File.Delete(m_strDataFile)
    End Sub
End Class

''' <summary>
''' All tests share the fixture's service and the global settings it set, so a test that changes
''' g_AppSettings puts back what the others rely on.
''' </summary>
Public Class ServiceTests
    Implements IClassFixture(Of ServiceStandIns)

    Private ReadOnly m_fx As ServiceStandIns

    Public Sub New(ByVal fx As ServiceStandIns)
        m_fx = fx
    End Sub

    ''' <summary>
    ''' Returns the one sync row with that key, or Nothing; SingleOrDefault throws if the key has
    ''' two rows, so each lookup also proves a key is queued only once.
    ''' </summary>
    Private Shared Function Sync(ByVal strKey As String) As DataRow
        Return clsDbDataSyncs.GetDataTable(New SqlParameter("@ObjectDataKey", strKey)).Rows.Cast(Of DataRow).SingleOrDefault()
    End Function

    ' Queues a notification as the listener hands it on, as cls3rdPartyInterface takes it.
    Private Shared Sub Queue(ByVal objType As SystemObject, ByVal strXml As String, Optional ByVal eEvent As NotificationEventType = NotificationEventType.Insert)
        Dim doc As New XmlDocument
        doc.LoadXml(strXml)
        ' The result is asserted, so a notification the interface refuses fails the test here, not
        ' later in ProcessDataSync.
        Assert.True(New cls3rdPartyInterface(Nothing).ProcessObject(eEvent, objType, doc, ""))
    End Sub

    Private Shared Function PurchaseOrderXml(ByVal strName As String, ByVal intSupplierID As Integer) As String
        Return "<PurchaseOrderObject><PurchaseOrder><Name>" & strName & "</Name><SupplierID>" & intSupplierID & "</SupplierID><OrderDate>2024-03-01T00:00:00</OrderDate><StatusID>2</StatusID></PurchaseOrder>" &
            "<PurchaseOrderItem><PurchaseOrderItemID>11</PurchaseOrderItemID><Description>Oak beam</Description><OrderQuantity>4</OrderQuantity><Value>100</Value><TaxValue>10</TaxValue><TotalValueIncTaxSystem>110</TotalValueIncTaxSystem><CostCodeID>7</CostCodeID></PurchaseOrderItem></PurchaseOrderObject>"
    End Function

    <Fact>
    Public Sub NotificationMessagesBecomeOneDataSyncRow()
        Dim logger As New clsLogging(Path.GetTempPath(), "service-tests")
        ' The listener is started on the Erp database and stopped in Finally, so its work does not
        ' outlive the test.
        Dim brivoRix As New clsBrivoRixInterface(logger, "Erp", "127.0.0.1,14392", False, "sa", "StandIn1", 15, "Admin")
        brivoRix.Start()
        Try
            ' Writes a message as the ERP does and waits for the listener's verdict: "processed", or "failed: " and its notes.
            Dim post = Function(intObject As Integer, strXml As String) As String
                           ' Inserts the message and returns its new MessageID through
                           ' SCOPE_IDENTITY in the same batch.
                           Dim intID As Integer = CInt(ServiceStandIns.Execute(g_strConnectionStringBrivoRix,
                               "INSERT INTO [SystemNotificationMessage] ([SourceSystemObjectID], [SystemObjectKey], [EventType], [XML]) VALUES (@p0, 9, 1, @p1); SELECT SCOPE_IDENTITY()", intObject, strXml))
                           ' The CASE gives NULL until Failed or Processed is set, which is what
                           ' the wait loop tests for; Failed is checked first.
                           Dim strSql As String = "SELECT CASE WHEN [Failed] = 1 THEN 'failed: ' + [Notes] WHEN [Processed] = 1 THEN 'processed' END FROM [SystemNotificationMessage] WHERE [MessageID] = @p0"
                           ' If 20 seconds pass with no verdict, the final read gives DBNull,
                           ' whose ToString is an empty string, so the assertion fails and shows
                           ' that value.
                           Dim dtUntil As Date = Date.Now.AddSeconds(20)
                           Do While IsDBNull(ServiceStandIns.Execute(g_strConnectionStringBrivoRix, strSql, intID)) AndAlso Date.Now < dtUntil
                               Thread.Sleep(100)
                           Loop
                           Return ServiceStandIns.Execute(g_strConnectionStringBrivoRix, strSql, intID).ToString
                       End Function
            ' Only name, description and status are sent; the description differs between sends so
            ' the refreshed row can be told apart.
            Dim order = Function(intStatus As Integer, strDesc As String) "<PurchaseOrderObject><PurchaseOrder><Name>PO-S2</Name><Description>" & strDesc & "</Description><StatusID>" & intStatus & "</StatusID></PurchaseOrder></PurchaseOrderObject>"
            ' Not approved: the message is closed, nothing is queued.
            Assert.Equal("processed", post(SystemObject.PurchaseOrder, order(1, "draft")))
            Assert.Null(Sync("PO-S2"))
            Assert.Equal("processed", post(SystemObject.PurchaseOrder, order(2, "first")))
            ' ObjectDataType is stored as a number and cast to the enum for the comparison.
            Assert.Equal(clsIntegration.ObjectDataType.PurchaseOrder, CType(Sync("PO-S2")("ObjectDataType"), clsIntegration.ObjectDataType))
            ' A second one refreshes the pending row.
            Assert.Equal("processed", post(SystemObject.PurchaseOrder, order(2, "second")))
            ' Sync would throw if the second message had added a row, so this also shows the
            ' pending row was updated in place.
            Assert.Contains("second", CStr(Sync("PO-S2")("XmlData")))
            ' A receipt without its Complete flag is not complete: the message is closed, nothing is queued.
            Assert.Equal("processed", post(SystemObject.PurchaseOrderReceipt, "<PurchaseOrderReceiptObject><PurchaseOrderReceipt><Name>GRN-S2</Name></PurchaseOrderReceipt></PurchaseOrderReceiptObject>"))
            Assert.Null(Sync("GRN-S2"))
        Finally
            brivoRix.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub PendingPurchaseOrderReceiptAndInvoiceReachNetSuite()
        ' Supplier 1 should reach NetSuite as vendor 201, which is checked below.
        Queue(SystemObject.PurchaseOrder, PurchaseOrderXml("PO-1", 1))
        ' A receipt of order PO-1's line 11 saved in the ERP; its notification message is taken and queued as the listener does.
        Dim objOrderID As Object = ServiceStandIns.Execute(g_strConnectionStringBrivoRix, "INSERT INTO [SystemNotificationSettings] ([SystemObjectID], [EventType], [Enabled]) VALUES (53, 1, 1); INSERT INTO [PurchaseOrder] ([Name]) VALUES ('PO-1'); SELECT SCOPE_IDENTITY()")
        Dim dsReceipt As New DataSet
        dsReceipt.ReadXml(New StringReader("<PurchaseOrderReceiptObject><PurchaseOrderReceipt><Name>GRN-1</Name><Date>2024-03-05T00:00:00</Date><Complete>1</Complete><ExternalReference/></PurchaseOrderReceipt>" &
              "<PurchaseOrderReceiptItem><PurchaseOrderItemID>11</PurchaseOrderItemID><PurchaseOrderID>" & objOrderID.ToString & "</PurchaseOrderID><Quantity>3</Quantity></PurchaseOrderReceiptItem></PurchaseOrderReceiptObject>"))
        ' The query below expects this insert to have left a notification message keyed by the
        ' returned receipt id.
        Dim intReceiptID As Integer = New ACELibrary.Suppliers.PurchaseOrderReceipt("Admin", g_strConnectionStringBrivoRix).Insert(dsReceipt)
        ' Closes the message as the listener would and reads its XML in the same batch; the UPDATE
        ' returns no rows, so ExecuteScalar returns the SELECT's value.
        Queue(SystemObject.PurchaseOrderReceipt, CStr(ServiceStandIns.Execute(g_strConnectionStringBrivoRix, "UPDATE [SystemNotificationMessage] SET [Processed] = 1 WHERE [SourceSystemObjectID] = 53 AND [SystemObjectKey] = @p0; " &
              "SELECT [XML] FROM [SystemNotificationMessage] WHERE [SourceSystemObjectID] = 53 AND [SystemObjectKey] = @p0", intReceiptID)))
        ' SalesInvoiceID 5 is the invoice that got its line in the fixture; customer 1 is Harbour
        ' Joinery Ltd with reference 101.
        Queue(SystemObject.SalesInvoice, "<SalesInvoiceObject><SalesInvoice><SalesInvoiceID>5</SalesInvoiceID><Name>INV-1</Name><InvoiceDate>2024-03-07T00:00:00</InvoiceDate><CustomerID>1</CustomerID><StatusID>2</StatusID></SalesInvoice></SalesInvoiceObject>")
        ' One pass sends the order, the receipt and the invoice.
        m_fx.Service.ProcessDataSync()

        For Each strKey In {"PO-1", "GRN-1", "INV-1"}
            Assert.Equal(True, Sync(strKey)("IsProcessed"))
        Next
        Dim client As New clsNetSuite(New clsNetSuiteAPIConfiguration With {.NSApiUrl = g_AppSettings.NSApiUrl, .NSUseTBA = True, .NSAccountID = "TSTDRV1"})
        ' Reads use False, as in the NetSuite client tests that read an order's item lines after
        ' it.
        client.SetServicePreferences(False, 5)
        Dim po As com.netsuite.webservices.PurchaseOrder = client.GetPurchaseOrderByJobRef("PO-1", "889")
        Assert.Equal("201", po.entity.internalId)
        ' Date 2024-03-01 is the OrderDate from the order XML.
        Assert.Equal(New Date(2024, 3, 1), po.createdDate.Date)
        Assert.Equal(3D, po.itemList.item(0).quantityReceived)
        Assert.StartsWith("IR", CStr(Sync("GRN-1")("SyncedRefID")))
        Dim inv As com.netsuite.webservices.Invoice = client.GetSaleInvoiceByBrivoRixInvNo("INV-1", "891")
        Assert.Equal("101", inv.entity.internalId)
        Assert.Equal(New Date(2024, 3, 7), inv.tranDate.Date)
        ' 120 is the 100 before tax plus 20 tax of the line added for invoice 5.
        Assert.Equal(120D, inv.itemList.item(0).grossAmt)
    End Sub

    <Fact>
    Public Sub PurchaseOrderAndInvoiceUpdateAndDeleteReachNetSuite()
        Dim client As New clsNetSuite(New clsNetSuiteAPIConfiguration With {.NSApiUrl = g_AppSettings.NSApiUrl, .NSUseTBA = True, .NSAccountID = "TSTDRV1"})
        client.SetServicePreferences(False, 5)
        Dim strInvoice As String = "<SalesInvoiceObject><SalesInvoice><SalesInvoiceID>6</SalesInvoiceID><Name>INV-2</Name><InvoiceDate>2024-03-07T00:00:00</InvoiceDate><CustomerID>1</CustomerID><StatusID>2</StatusID></SalesInvoice></SalesInvoiceObject>"
        ' Invoice 6 gets its first line before its first sync.
        ServiceStandIns.AddInvoiceLine(6)
        Queue(SystemObject.PurchaseOrder, PurchaseOrderXml("PO-2", 1))
        Queue(SystemObject.SalesInvoice, strInvoice)
        m_fx.Service.ProcessDataSync()
        ' Updates: the order line's quantity changes; the invoice gets a second line.
        Queue(SystemObject.PurchaseOrder, PurchaseOrderXml("PO-2", 1).Replace("<OrderQuantity>4<", "<OrderQuantity>6<"))
        ' The invoice XML carries no lines, so the second NetSuite line can only come from this
        ' second ERP line.
        ServiceStandIns.AddInvoiceLine(6)
        Queue(SystemObject.SalesInvoice, strInvoice)
        m_fx.Service.ProcessDataSync()
        Assert.Equal(6D, client.GetPurchaseOrderByJobRef("PO-2", "889").itemList.item.Single().quantity)
        Assert.Equal(2, client.GetSaleInvoiceByBrivoRixInvNo("INV-2", "891").itemList.item.Length)
        ' After the update, no unprocessed row is left for INV-2.
        Assert.Equal(0, clsDbDataSyncs.GetDataTable(New SqlParameter("@IsProcessed", False), New SqlParameter("@ObjectDataKey", "INV-2")).Rows.Count)

        ' Deletes reuse the same XML and differ only in the event type.
        Queue(SystemObject.PurchaseOrder, PurchaseOrderXml("PO-2", 1), NotificationEventType.Delete)
        Queue(SystemObject.SalesInvoice, strInvoice, NotificationEventType.Delete)
        m_fx.Service.ProcessDataSync()
        Assert.Null(client.GetPurchaseOrderByJobRef("PO-2", "889"))
        Assert.Null(client.GetSaleInvoiceByBrivoRixInvNo("INV-2", "891"))
        Assert.Equal(0, clsDbDataSyncs.GetDataTable(New SqlParameter("@IsProcessed", False), New SqlParameter("@ObjectDataKey", "INV-2")).Rows.Count)
    End Sub

    <Fact>
    Public Sub ARefusedPurchaseOrderOrInvoiceDeleteLogsNetSuitesReason()
        ' NetSuite's PO-HELD has a receipt made from it and INV-HELD a credit memo, so NetSuite refuses their deletes (RCRD_HAS_DEPENDENTS).
        Queue(SystemObject.PurchaseOrder, PurchaseOrderXml("PO-HELD", 1), NotificationEventType.Delete)
        ' SalesInvoiceID 7 has no ERP line, since only the delete is sent.
        Queue(SystemObject.SalesInvoice, "<SalesInvoiceObject><SalesInvoice><SalesInvoiceID>7</SalesInvoiceID><Name>INV-HELD</Name><InvoiceDate>2024-03-08T00:00:00</InvoiceDate><CustomerID>1</CustomerID><StatusID>2</StatusID></SalesInvoice></SalesInvoiceObject>", NotificationEventType.Delete)
        m_fx.Service.ProcessDataSync()
        For Each strKey In {"PO-HELD", "INV-HELD"}
            Dim logs As DataTable = clsDbDataSyncLogs.GetDataTable(New SqlParameter("@DataSyncID", Sync(strKey)("ID")))
            ' Each refused delete leaves exactly one log row, which carries NetSuite's own
            ' message.
            Assert.Equal("This record cannot be deleted because it has dependent records.", Assert.Single(logs.Rows.Cast(Of DataRow))("Message"))
        Next
    End Sub

    <Fact>
    Public Sub ARefusedPurchaseOrderCountsItsFailuresUpToTheLimit()
        ' Supplier 2's reference names no NetSuite vendor, so NetSuite refuses the order.
        Queue(SystemObject.PurchaseOrder, PurchaseOrderXml("PO-BAD", 2))
        ' Four passes against a limit of three: the fourth neither counts a failure nor adds a log
        ' row.
        For i = 1 To 4
            m_fx.Service.ProcessDataSync()
        Next
        Dim row As DataRow = Sync("PO-BAD")
        Assert.Equal(3, row("NoOfFailed"))
        Assert.Equal(True, row("IsFailed"))
        Dim logs As DataTable = clsDbDataSyncLogs.GetDataTable(New SqlParameter("@DataSyncID", row("ID")))
        Assert.Equal(3, logs.Rows.Count)
        ' The first log names 999, the reference of supplier 2.
        Assert.Contains("999", CStr(logs.Rows(0)("Message")))
    End Sub

    ' The download's new records (102, 202) are not in the ERP yet, and its changed ones (103, 203) have an old reference.
    Private Shared Sub ResetDownloadedRecords()
        ' Deletes the downloaded rows and puts 'old' back, so each download test starts from the
        ' same state whatever ran before it.
        For Each strTable In {"Customer", "Supplier"}
            ServiceStandIns.Execute(g_strConnectionStringBrivoRix, "DELETE FROM [" & strTable & "] WHERE [Name] IN ('Northgate Builders', 'Quarry Stone')")
            ServiceStandIns.Execute(g_strConnectionStringBrivoRix, "UPDATE [" & strTable & "] SET [ExternalReference] = 'old' WHERE [Name] = 'Changed Co'")
        Next
    End Sub

    Private Shared Sub AssertDownloaded(ByVal strTable As String)
        Dim strNew As String = If(strTable = "Customer", "Northgate Builders", "Quarry Stone")
        ' Northgate Builders and Quarry Stone must arrive with NetSuite ids 102 and 202, and
        ' Changed Co must be updated to 103 or 203.
        Assert.Equal(If(strTable = "Customer", "102", "202"), ServiceStandIns.Execute(g_strConnectionStringBrivoRix, "SELECT [ExternalReference] FROM [" & strTable & "] WHERE [Name] = @p0", strNew))
        Assert.Equal(If(strTable = "Customer", "103", "203"), ServiceStandIns.Execute(g_strConnectionStringBrivoRix, "SELECT [ExternalReference] FROM [" & strTable & "] WHERE [Name] = 'Changed Co'"))
    End Sub

    <Fact>
    Public Sub CustomerAndSupplierDownloadInsertsNewAndUpdatesChanged()
        ResetDownloadedRecords()
        m_fx.Service.DownloadCustomer()
        m_fx.Service.DownloadSupplier()
        AssertDownloaded("Customer")
        AssertDownloaded("Supplier")

        ' Started and stopped as mono-service does, with the download scheduled for this minute and no last sync in the
        ' settings: the service's timer downloads, and once stopped it downloads no more.
        ResetDownloadedRecords()
        Dim settingsFile As New SettingsFileKept()
        Dim svc As New ValtatiaAIService
        ' OnStart and OnStop are not public, so they are called by reflection on this second
        ' service instance, as a host would call them.
        Dim serviceManager = Sub(strCall As String, args() As Object) GetType(ValtatiaAIService).GetMethod(strCall, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(svc, args)
        ' Past second 35 it sleeps into the next minute, e.g. at 10:00:50 for 11 seconds to
        ' 10:01:01, so the minute the schedule is set to lasts through the 20-second wait.
        If Date.Now.Second > 35 Then Thread.Sleep((61 - Date.Now.Second) * 1000)
        With g_AppSettings
            ' With a 1-second interval, the schedule at the current minute and
            ' LastSyncedCustomerSupplier empty, the wait below ends once a timer run sets that
            ' setting.
            .INTFUseBrivoRixNetSuite = True : .SyncServiceIntervalInSeconds = 1 : .ScheduleTimeCustomerSupplier = Date.Now.ToString("hh:mm tt") : .LastSyncedCustomerSupplier = ""
        End With
        Try
            serviceManager("OnStart", {New String() {}})
            Try
                Dim dtUntil As Date = Date.Now.AddSeconds(20)
                Do While g_AppSettings.LastSyncedCustomerSupplier = "" AndAlso Date.Now < dtUntil
                    Thread.Sleep(100)
                Loop
                AssertDownloaded("Customer")
                AssertDownloaded("Supplier")
                ' The setting starts with today's date in dd/MM/yyyy form.
                Assert.StartsWith(Date.Now.ToString("dd/MM/yyyy"), g_AppSettings.LastSyncedCustomerSupplier)
            Finally
                serviceManager("OnStop", {})
            End Try
            ' Waits for any run already in progress when it was stopped, clears the setting, then
            ' waits three intervals; if it is still empty, no timer run happened after the stop.
            Thread.Sleep(1500)
            g_AppSettings.LastSyncedCustomerSupplier = ""
            Thread.Sleep(3000)
            Assert.Equal("", g_AppSettings.LastSyncedCustomerSupplier)
        Finally
            ' g_AppSettings is shared with the fixture's service, so the nightly schedule is put
            ' back even if the test fails.
            g_AppSettings.ScheduleTimeCustomerSupplier = "11:00 PM"
            settingsFile.PutBack()
        End Try
    End Sub

    Private Shared Sub ClickTool(ByVal frm As Form, ByVal strKey As String)
        ' Finds the ToolStrip named Ribbon anywhere in the form and clicks the item with that key;
        ' First throws if there is no such strip.
        frm.Controls.Find("Ribbon", True).OfType(Of ToolStrip).First().Items(strKey).PerformClick()
    End Sub

    ' As a user would, tries to close each wait form while it is shown.
    Private Shared Sub TryToCloseWaitForms(ByVal state As Object)
        Try
            ' Runs on a timer thread: ToArray takes a copy because closing changes OpenForms, and
            ' BeginInvoke runs Close on each form's own UI thread.
            For Each frmWait In Application.OpenForms.OfType(Of frmWaitingStatus).Where(Function(f) f.Visible AndAlso f.IsHandleCreated).ToArray()
                frmWait.BeginInvoke(New Action(AddressOf frmWait.Close))
            Next
        Catch ex As InvalidOperationException
        End Try
    End Sub

    <Fact>
    Public Sub BrivoRixApiTestsSavesAndDownloadsBehindItsWaitForm()
        Dim settingsFile As New SettingsFileKept()
        ResetDownloadedRecords()
        ' The forms post their work back through this context.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim culture As Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            ' On a month-first machine the form shows today's date with the saved schedule time.
            Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Using answerer As New DialogAnswerer(), frm As New frmBrivoRixAPI()
                frm.Show()
                Assert.Empty(answerer.Texts)
                ' With en-US culture, the schedule picker must still show today's date.
                Assert.Equal(Date.Today, frm.dtpScheduleAt.Value.Date)
            End Using
            Thread.CurrentThread.CurrentCulture = culture
            ' Every 500 ms the timer tries to close any visible wait form; the downloads checked
            ' below must still finish.
            Using tmrCloser As New Threading.Timer(AddressOf TryToCloseWaitForms, Nothing, 500, 500), answerer As New DialogAnswerer(), frm As New frmBrivoRixAPI()
                frm.Show()
                frm.btnTestDBConnection.PerformClick()
                ClickTool(frm, "Save")
                ' Exactly two dialogs, in this order: the connection result, then the save result.
                Assert.Equal(2, answerer.Texts.Count)
                Assert.Contains("Database Connection Successful!", answerer.Texts(0))
                Assert.Contains("Save Successfully!", answerer.Texts(1))
                frm.btnDownloadCustomersFromNS.PerformClick()
                AssertDownloaded("Customer")
                frm.btnDownloadSuppliersFromNS.PerformClick()
                AssertDownloaded("Supplier")
            End Using
            ' The settings file now holds the Erp database name saved by the form.
            Assert.Equal("Erp", clsSettings.LoadSettings().SQLDBNameBrivoRix)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
            settingsFile.PutBack()
        End Try
    End Sub

    <Fact>
    Public Sub OptionEditedInTheGridIsSavedAndReadBack()
        Using answerer As New DialogAnswerer(), frm As New frmOption()
            frm.Show()
            ' First throws if no grid row has the key NSDepartmentID.
            Dim row = frm.gvData.Rows.First(Function(r) r.Cells("ConfigKey").Text = "NSDepartmentID")
            row.Cells("ConfigValue").Value = "14"
            ClickTool(frm, "Save")
        End Using
        ' The value is read back from the database, not from the grid.
        Assert.Equal("14", clsDbConfigOptions.GetConfigValue(clsDbConfigOptions.GetDataTable(), "NSDepartmentID"))
    End Sub
End Class

''' <summary>
''' The service host under mono-service, started with its stand-ins by run.sh service (ports 14394, 14395),
''' with the daily download scheduled for this minute; run.sh stop sends SIGTERM and puts settings.xml back.
''' </summary>
Public Class ServiceHostTests

    ''' <summary>
    ''' Runs run.sh under bash with RUN and SCHEDULE in its environment, and fails if the script has
    ''' not exited within 90 seconds.
    ''' </summary>
    Private Shared Sub RunScript(ByVal strArgs As String, ByVal strRun As String, Optional ByVal strSchedule As String = "")
        Dim info As New ProcessStartInfo("bash", """" & SqlServerStandIn.RepoPath("run.sh") & """ " & strArgs) With {.UseShellExecute = False}
        info.EnvironmentVariables("RUN") = strRun
        info.EnvironmentVariables("SCHEDULE") = strSchedule
        Using prc As Process = Process.Start(info)
            Assert.True(prc.WaitForExit(90000))
        End Using
    End Sub

    <Fact>
    Public Sub ServiceStartsDownloadsOnScheduleAndStopsOnSigterm()
        ' The log is named by today's date; lngFrom is its current length, so newLines reads only
        ' what this run writes.
        Dim strLog As String = Path.Combine(g_strLoggingFolder, "Valtatia_AIService_Log_" & Date.Now.ToString("yyyyMMdd") & ".txt")
        Dim lngFrom As Long = If(File.Exists(strLog), New FileInfo(strLog).Length, 0)
        Dim strRun As String = Path.Combine(Path.GetTempPath(), "service-host-" & Guid.NewGuid().ToString("N"))
        ' Past second 40 it waits for the next minute, so the scheduled minute lasts through the
        ' 40-second wait below.
        If Date.Now.Second > 40 Then Thread.Sleep((61 - Date.Now.Second) * 1000)
        Dim newLines = Function() As String
                           ' FileShare.ReadWrite lets the log be read while the service still has
                           ' it open for writing.
                           Using fs As New FileStream(strLog, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), sr As New StreamReader(fs)
                               fs.Seek(lngFrom, SeekOrigin.Begin)
                               Return sr.ReadToEnd()
                           End Using
                       End Function
        RunScript("service 14394 14395", strRun, Date.Now.ToString("hh:mm tt"))
        Try
            Dim dtUntil As Date = Date.Now.AddSeconds(40)
            Do Until (File.Exists(strLog) AndAlso newLines().Contains("Finished Downloading Customer and Suppliers Data")) OrElse Date.Now > dtUntil
                Thread.Sleep(250)
            Loop
            Assert.Contains("Valtatia - Accounting Interface Service has been started.", newLines())
            Assert.Contains("Finished Downloading Customer and Suppliers Data", newLines())
            Assert.Contains("Customer ID 0 successfully Inserted.", newLines())
            Assert.StartsWith(Date.Now.ToString("dd/MM/yyyy"), clsSettings.LoadSettings().LastSyncedCustomerSupplier)
        Finally
            ' Stops the host and removes its RUN folder in Finally, even when an assertion above
            ' fails.
            RunScript("stop", strRun)
            Directory.Delete(strRun, True)
        End Try
        ' The stop message is written after SIGTERM, so it is checked only after run.sh stop.
        Assert.Contains("Valtatia - Accounting Interface Service has been stopped.", newLines())
    End Sub
End Class
