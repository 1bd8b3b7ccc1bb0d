Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports System.Xml
Imports WelreRix
Imports WelreRix.SystemNotification
Imports NotficationEventType = ACELibrary.SystemNotification.SystemNotifcationSettings.NotficationEventType

''' <summary>
''' The ERP database on the SQL Server stand-in (port 14370), with the ACELibrary stand-in's tables,
''' and WelreRix.Connection pointed at it.
''' </summary>
Public Class WelreRixErpDatabase
    Implements IDisposable

    Public ReadOnly Server As SqlServerStandIn

    ''' <summary>
    ''' xUnit builds this once per test class through IClassFixture; its port differs from the
    ''' collection fixture's 14330, so both servers can run at the same time.
    ''' </summary>
    Public Sub New()
        ' The library stand-in keeps its own tables in its own script, run after the stand-in's ERP schema.
        Server = SqlServerStandIn.Start(14370, "BrivoRix=" & SqlServerStandIn.ErpSchema, "BrivoRix=" & SqlServerStandIn.RepoPath("stubs/ACELibrary/ErpTables.sql"))
        ' WelreRix.Connection holds shared settings, so every WelreRix call made after this
        ' constructor goes to this server, using the "host,port" server form that SqlClient
        ' accepts.
        WelreRix.Connection.ServerName = "127.0.0.1,14370"
        WelreRix.Connection.DatabaseName = "BrivoRix"
        WelreRix.Connection.IntegratedSecurity = False
        WelreRix.Connection.SQLUserName = "sa"
        WelreRix.Connection.SQLPassword = "StandIn1"
        WelreRix.Connection.BrivoRixUserName = "Admin"
    End Sub

    ''' <summary>
    ''' Stops the server and deletes its data folder; WelreRix.Connection is not reset and still
    ''' names the stopped server.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class

''' <summary>
''' WelreRix (002) through its public calls against the ERP library and SQL Server stand-ins.
''' </summary>
Public Class WelreRixTests
    Implements IClassFixture(Of WelreRixErpDatabase)

    ''' <summary>
    ''' The fixture is taken only so that xUnit creates it before these tests run; the instance
    ''' itself is not kept.
    ''' </summary>
    Public Sub New(ByVal db As WelreRixErpDatabase)
    End Sub

    ''' <summary>
    ''' Returns Nothing instead of throwing when the path matches no node, so a test can assert that
    ''' an element is absent, as after a delete.
    ''' </summary>
    Private Shared Function Text(ByVal doc As XmlDocument, ByVal xpath As String) As String
        Dim node As XmlNode = doc.SelectSingleNode(xpath)
        Return If(node Is Nothing, Nothing, node.InnerText)
    End Function

    <Fact>
    Public Sub CustomerAndSupplierAreInsertedReadUpdatedAndDeletedThroughTheFactory()
        ' Customer and Supplier go through the same steps, so the XML and paths are built from the
        ' kind name: "Customer" gives the root CustomerObject and the row path
        ' /CustomerObject/Customer/.
        For Each strKind As String In {"Customer", "Supplier"}
            Dim obj As Base.BaseIntegrationObject = [Shared].Factory.Create(strKind)
            Dim strRow As String = "/" & strKind & "Object/" & strKind & "/"
            Dim intID As Integer = obj.Insert(String.Format("<{0}Object><{0}><Name>Acme {0}</Name><CurrencyID>3</CurrencyID><ExternalReference>NS-7</ExternalReference></{0}></{0}Object>", strKind))
            Assert.True(intID > 0)

            Dim doc As XmlDocument = obj.GetByID(intID)
            Assert.Equal("Acme " & strKind, Text(doc, strRow & "Name"))
            ' A new row starts at Version 1, and an update must send the current Version to be
            ' accepted.
            Assert.Equal("1", Text(doc, strRow & "Version"))

            ' The update leaves out ExternalReference and CurrencyID; the assertions after it
            ' require omitted elements to keep their stored values rather than be cleared.
            Dim strUpdate As String = String.Format("<{0}Object><{0}><{0}ID>{1}</{0}ID><Name>Acme Renamed</Name><Version>1</Version></{0}></{0}Object>", strKind, intID)
            obj.Update(strUpdate)
            doc = obj.GetByID(intID)
            Assert.Equal("Acme Renamed", Text(doc, strRow & "Name"))
            Assert.Equal("NS-7", Text(doc, strRow & "ExternalReference"))
            ' The successful update raises Version from 1 to 2, so the same strUpdate still
            ' carrying Version 1 is now stale.
            Assert.Equal("2", Text(doc, strRow & "Version"))
            ' The same change sent again carries a stale Version and is refused.
            Assert.Throws(Of DBConcurrencyException)(Sub() obj.Update(strUpdate))

            obj.Delete(intID)
            ' After Delete, GetByID still returns a document, only without the row, so the Name
            ' lookup yields Nothing rather than an exception.
            Assert.Null(Text(obj.GetByID(intID), strRow & "Name"))
        Next
    End Sub

    <Fact>
    Public Sub AsDataSetHoldsTheSchemaTablesAndTheLookupValues()
        ' The lookup row is written directly with SQL to give a known key and name; it is not
        ' removed afterwards, so it stays in the database for the rest of the class.
        Using cn As New SqlConnection(WelreRix.Connection.ConnectionString)
            cn.Open()
            Using cmd As New SqlCommand("INSERT INTO [Lookup] ([LookupName], [LookupKey], [Name]) VALUES ('CURRENCY', 3, 'AUD')", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' AsDataSet returns the object's schema tables together with a table named after the
        ' lookup's LookupName, which is why the currency row appears in a table called CURRENCY.
        Dim ds As DataSet = [Shared].Factory.Create("Customer").AsDataSet()
        Assert.True(ds.Tables("Customer").Columns.Contains("ExternalReference"))
        Assert.Equal("AUD", ds.Tables("CURRENCY").Rows(0)("Name"))
        ' GetLookupValueKey maps the name back to its key, the reverse of the row inserted above:
        ' "AUD" gives 3.
        Assert.Equal(3, SystemSettings.Lookup.GetLookupValueKey("CURRENCY", "AUD"))
        ' Customer rows relate to their Address rows.
        Assert.Equal("SourceKey", ds.Relations("CustomerAddress").ChildColumns(0).ColumnName)
    End Sub

    <Fact>
    Public Sub AnInventoryTransactionIsRoutedByItsType()
        ' The InventoryTransactions object picks the object that stores a transaction from its
        ' ItemTransactionTypeID, so what GetByID returns has a different root element from the XML
        ' that was inserted.
        Dim transactions As Base.BaseIntegrationObject = [Shared].Factory.Create("InventoryTransactions")
        ' Type 11 is an adjustment: stored through the adjustment object and read back as one.
        Dim intID As Integer = transactions.Insert("<ItemInventoryTransactionObject><ItemInventoryTransaction><Name>Count</Name><ItemTransactionTypeID>11</ItemTransactionTypeID></ItemInventoryTransaction>" &
                                                   "<ItemInventoryTransactionLine><ItemID>4</ItemID><Quantity>2.5</Quantity></ItemInventoryTransactionLine></ItemInventoryTransactionObject>")
        Dim doc As XmlDocument = transactions.GetByID(intID)
        ' The line's Quantity of 2.5 is read back under ItemInventoryAdjustmentItem, so the
        ' transaction line has been mapped onto the adjustment's item element.
        Assert.Equal("2.5", Text(doc, "/ItemInventoryAdjustmentObject/ItemInventoryAdjustmentItem/Quantity"))
        ' Type 99 has no route, so Insert throws; Assert.Throws needs the thrown type to be
        ' exactly Exception, not a subclass of it.
        Assert.Throws(Of Exception)(Sub() transactions.Insert("<ItemInventoryTransactionObject><ItemInventoryTransaction><ItemTransactionTypeID>99</ItemTransactionTypeID></ItemInventoryTransaction></ItemInventoryTransactionObject>"))
    End Sub

    <Fact>
    Public Sub TheBaseSearchByIDFindsThatOneTransaction()
        Dim transactions As Base.BaseIntegrationObject = [Shared].Factory.Create("InventoryTransactions")
        Dim strXml As String = "<ItemInventoryTransactionObject><ItemInventoryTransaction><Name>Count</Name><ItemTransactionTypeID>11</ItemTransactionTypeID></ItemInventoryTransaction></ItemInventoryTransactionObject>"
        ' Two identical transactions are inserted so that a search that ignored the ID would
        ' return both; searching with the second ID must give exactly one TransactionID, equal to
        ' that ID.
        transactions.Insert(strXml)
        Dim intID As Integer = transactions.Insert(strXml)
        Assert.Equal(intID.ToString, Assert.Single(transactions.Search(intID, "*").SelectNodes("//TransactionID").Cast(Of XmlNode)).InnerText)
    End Sub

    <Fact>
    Public Sub ASalesInvoiceItemIsStoredWithItsQuantity()
        Dim items As Base.BaseIntegrationObject = [Shared].Factory.Create("SalesInvoiceItem")
        Dim intID As Integer = items.Insert("<SalesInvoiceItemObject><SalesInvoiceItem><SalesInvoiceID>1</SalesInvoiceID><InvoicedQuantity>2.5</InvoicedQuantity></SalesInvoiceItem></SalesInvoiceItemObject>")
        ' The quantity must come back as the text 2.5, so a fractional InvoicedQuantity is stored
        ' and read back without rounding.
        Assert.Equal("2.5", Text(items.GetByID(intID), "/SalesInvoiceItemObject/SalesInvoiceItem/InvoicedQuantity"))
    End Sub

    <Fact>
    Public Sub AReceiptIsFilledWithWhatThePurchaseOrderStillAwaits()
        ' The order line has OrderQuantity 10 and ReceivedQuantity 4 and is not received in full,
        ' so 10 - 4 = 6 is still awaited.
        Dim intOrder As Integer = [Shared].Factory.Create("PurchaseOrder").Insert("<PurchaseOrderObject><PurchaseOrder><Name>PO-1</Name><SupplierID>2</SupplierID></PurchaseOrder>" &
            "<PurchaseOrderItem><ItemID>4</ItemID><OrderQuantity>10</OrderQuantity><ReceivedQuantity>4</ReceivedQuantity><ReceivedinFull>0</ReceivedinFull></PurchaseOrderItem></PurchaseOrderObject>")
        ' FillFromPurchaseOrder is not a member of BaseIntegrationObject, so the factory's result
        ' has to be cast to PurchaseOrderReceipt.
        Dim receipts As Suppliers.PurchaseOrderReceipt = CType([Shared].Factory.Create("PurchaseOrderReceipt"), Suppliers.PurchaseOrderReceipt)
        ' The receipt document takes its SupplierID (2) from the order and, on its item line, the
        ' quantity still awaited (6).
        Dim doc As XmlDocument = receipts.FillFromPurchaseOrder(intOrder)
        Assert.Equal("2", Text(doc, "/PurchaseOrderReceiptObject/PurchaseOrderReceipt/SupplierID"))
        Assert.Equal("6", Text(doc, "/PurchaseOrderReceiptObject/PurchaseOrderReceiptItem/Quantity"))
        ' Insert accepts the filled XmlDocument as it stands, so the document
        ' FillFromPurchaseOrder builds has the shape the receipt object reads.
        Assert.True(receipts.Insert(doc) > 0)
    End Sub

    <Fact>
    Public Sub ContactNameIsBuiltFromFirstNameAndSurnameAndAnUnreadableUpdateThrows()
        Dim contact As Base.BaseIntegrationObject = [Shared].Factory.Create("Contact")
        ' Name is never sent: " Ann " and "Lee " are trimmed and joined with a comma and a space,
        ' giving "Ann, Lee".
        Dim intID As Integer = contact.Insert("<ContactObject><Contact><FirstName> Ann </FirstName><Surname>Lee </Surname></Contact></ContactObject>")
        Assert.Equal("Ann, Lee", Text(contact.GetByID(intID), "/ContactObject/Contact/Name"))
        ' The XML is cut off, so Update fails with an XmlException while parsing it.
        Assert.Throws(Of XmlException)(Sub() contact.Update("<ContactObject><Contact>"))
    End Sub

    <Fact>
    Public Sub AContractSearchKeepsClosedContractsUnlessOnlyOpenOnesAreAskedAndAnUnknownOneIsNotUpdated()
        Dim contracts As ContractManagement.Contract = CType([Shared].Factory.Create("Contract"), ContractManagement.Contract)
        ' Both contracts share the name Wharf, so only the Status filter tells them apart in the
        ' two searches below.
        contracts.Insert("<ContractObject><Contract><Name>Wharf</Name><Status>Open</Status></Contract></ContractObject>")
        contracts.Insert("<ContractObject><Contract><Name>Wharf</Name><Status>Closed</Status></Contract></ContractObject>")
        ' With the open-only flag False, Search returns both contracts; with True, only the Open
        ' one.
        Assert.Equal(2, contracts.Search(0, "Wharf", False).SelectNodes("/ContractObject/Contract").Count)
        Assert.Equal("Open", Assert.Single(contracts.Search(0, "Wharf", True).SelectNodes("/ContractObject/Contract/Status").Cast(Of XmlNode)).InnerText)
        ' An update for a contract that isn't there fails instead of passing unnoticed.
        Assert.ThrowsAny(Of Exception)(Sub() contracts.Update("<ContractObject><Contract><ContractID>99999</ContractID><Name>Nowhere</Name><LocationID>1</LocationID></Contract></ContractObject>"))
    End Sub

    <Fact>
    Public Sub NotificationSettingsSwitchAnEventOnAndOff()
        Dim customer As Base.BaseIntegrationObject = [Shared].Factory.Create("Customer")
        Dim intID As Integer = customer.Insert("<CustomerObject><Customer><Name>Notified Pty</Name></Customer></CustomerObject>")
        ' The XPath keeps only messages for this customer's key, so messages left by other tests
        ' do not change the count.
        Dim strMessages As String = String.Format("//SystemNotificationMessage[SourceSystemObjectID='9' and SystemObjectKey='{0}']", intID)

        ' Only the first update runs while Update notifications are on for customers, so exactly
        ' one message is expected, and its XML holds the "Notified Ltd" state.
        SystemNotificationSettings.EnableNotification(Integration.SystemObject.Customer, NotficationEventType.Update)
        customer.Update(String.Format("<CustomerObject><Customer><CustomerID>{0}</CustomerID><Name>Notified Ltd</Name></Customer></CustomerObject>", intID))
        SystemNotificationSettings.DisableNotification(Integration.SystemObject.Customer, NotficationEventType.Update)
        customer.Update(String.Format("<CustomerObject><Customer><CustomerID>{0}</CustomerID><Name>Quiet Ltd</Name></Customer></CustomerObject>", intID))

        ' GetMessages returns the messages unfiltered; the XPath in strMessages narrows them to
        ' this customer.
        Dim messages As XmlNodeList = New SystemNotificationMessage().GetMessages().SelectNodes(strMessages)
        Assert.Equal(1, messages.Count)
        Assert.Equal("2", messages(0).SelectSingleNode("EventType").InnerText)
        Assert.Contains("Notified Ltd", messages(0).SelectSingleNode("XML").InnerText)
    End Sub

    <Fact>
    Public Sub ConnectionSettingsEditTheConnectionAndHandItToTheHost()
        ' ConnectionTimeOut is shared by every test, so its value is saved here and restored in
        ' Finally.
        Dim intSaved As UInteger = WelreRix.Connection.ConnectionTimeOut
        Dim savedTimeout As UInteger = 0
        ' The control is never shown, so no window is made while other tests show theirs.
        Using settings As New ConnectionSettings
            ' Of the SaveConnectionSettings event's arguments, only the timeout is kept, for the
            ' check after the click.
            AddHandler settings.SaveConnectionSettings, Sub(db, server, integrated, user, password, timeout, erpUser, erpPassword) savedTimeout = timeout
            Try
                ' Controls.Find with True searches nested controls too; this test depends on the
                ' control names "textboxConnectionTimeout" and "buttonSaveConnectionSettings".
                Dim timeoutBox As TextBox = CType(settings.Controls.Find("textboxConnectionTimeout", True)(0), TextBox)
                ' Text that is no number is put back to the stored timeout.
                timeoutBox.Text = "soon"
                ' The box is put back as soon as its Text is set, so the check runs on each text
                ' change and not only when focus leaves the box.
                Assert.Equal(intSaved.ToString(), timeoutBox.Text)
                timeoutBox.Text = "45"
                ' WelreRix.Base.Connection is read here, so typing a valid number changes the same
                ' shared timeout that WelreRix.Connection.ConnectionString is built from.
                Assert.Equal(45UI, WelreRix.Base.Connection.ConnectionTimeOut)
                Assert.Contains("Connect Timeout=45", WelreRix.Connection.ConnectionString)
                Dim saveButton As Control = settings.Controls.Find("buttonSaveConnectionSettings", True)(0)
                ' OnClick is a protected member of Control, so it is called through reflection to
                ' raise Click without showing the control or sending input.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(saveButton, {EventArgs.Empty})
                Assert.Equal(45UI, savedTimeout)
            Finally
                WelreRix.Connection.ConnectionTimeOut = intSaved
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseCommandsRunsSqlWithAWhereParameter()
        ' The supplier is added through the factory, so the row exists before DatabaseCommands
        ' queries the table directly.
        [Shared].Factory.Create("Supplier").Insert("<SupplierObject><Supplier><Name>Queried Pty</Name></Supplier></SupplierObject>")
        Dim commands As New DatabaseCommands("SELECT [SupplierID], [Name] FROM [Supplier]", WelreRix.Connection.ConnectionString, CommandType.Text)
        ' Addparameters adds a condition on [Name] as a parameter, so the SELECT returns only
        ' suppliers named "Queried Pty".
        commands.Addparameters(commands.SQLCommand, "[Name]", "Queried Pty")
        Dim ds As DataSet = CType(commands.ExecuteCommand(commands.SQLCommand, DatabaseCommands.ResultType.DataSet), DataSet)
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        Assert.Equal("Queried Pty", ds.Tables(0).Rows(0)("Name"))
        ' A second command given with DataExecute is the one that runs.
        Dim update As New SqlCommand("UPDATE [Supplier] SET [Name] = 'Requeried Pty' WHERE [Name] = 'Queried Pty'", commands.SQLCommand.Connection)
        ' With DataExecute, ExecuteCommand runs the command it is passed rather than its own
        ' SQLCommand and returns the number of affected rows, here 1.
        Assert.Equal(1, CInt(commands.ExecuteCommand(update, DatabaseCommands.ResultType.DataExecute)))
        ' The first SELECT, run again, now finds no rows because the update renamed the only
        ' matching supplier.
        Assert.Equal(0, CType(commands.ExecuteCommand(commands.SQLCommand, DatabaseCommands.ResultType.DataSet), DataSet).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ListenerRaisesANewMessageOnceAndTheMessageIsMarkedProcessed()
        ' MessageReceived may be raised off the test thread, so every read and write of this list
        ' is done under SyncLock.
        Dim received As New List(Of XmlDocument)
        Dim listener As New SystemNotifcationListener
        AddHandler listener.MessageReceived, Sub(doc As XmlDocument)
                                                 SyncLock received
                                                     received.Add(doc)
                                                 End SyncLock
                                             End Sub
        ' The listener is started before notifications are enabled and the supplier is inserted,
        ' so the new message arrives while it is watching.
        listener.Start()
        Try
            SystemNotificationSettings.EnableNotification(Integration.SystemObject.Supplier, NotficationEventType.Insert)
            Dim intID As Integer = [Shared].Factory.Create("Supplier").Insert("<SupplierObject><Supplier><Name>Heard Pty</Name><IsMill>false</IsMill></Supplier></SupplierObject>")
            SystemNotificationSettings.DisableNotification(Integration.SystemObject.Supplier, NotficationEventType.Insert)
            ' Messages from other tests can also reach the handler, so only documents holding this
            ' supplier's message are counted.
            Dim strMessage As String = String.Format("//SystemNotificationMessage[SourceSystemObjectID='5' and SystemObjectKey='{0}']", intID)
            Dim ours As Func(Of List(Of XmlDocument)) = Function()
                                                            SyncLock received
                                                                Return received.Where(Function(d) d.SelectSingleNode(strMessage) IsNot Nothing).ToList()
                                                            End SyncLock
                                                        End Function
            ' The listener reports messages asynchronously, so the test polls for up to 20 seconds
            ' in 100 ms steps; Assert.Single then fails if none arrived or more than one did.
            Dim dtUntil As Date = Date.UtcNow.AddSeconds(20)
            Do While ours().Count = 0 AndAlso Date.UtcNow < dtUntil
                Thread.Sleep(100)
            Loop
            Assert.Single(ours())

            Dim intMessageID As Integer = CInt(Text(ours()(0), strMessage & "/MessageID"))
            Dim messages As New SystemNotificationMessage
            ' MarkAsProcessing returns True only for the first claim on a message; the next call
            ' on the same ID returns False.
            Assert.True(messages.MarkAsProcessing(intMessageID))
            ' A message already claimed cannot be claimed again.
            Assert.False(messages.MarkAsProcessing(intMessageID))
            messages.MarkAsProcessed(intMessageID)
            ' Processed is read from the message's XML as the text "true", not as a Boolean.
            Assert.Equal("true", Text(messages.GetByID(intMessageID), "//Processed"))
            ' Taking the message out of the watched rows raises nothing more.
            Thread.Sleep(1000)
            ' Still exactly one document after the wait, so marking the message processed stopped
            ' the listener from raising it again.
            Assert.Single(ours())
        Finally
            ' Stop is in Finally so that a failed assertion does not leave the listener running
            ' into later tests.
            listener.Stop()
        End Try
    End Sub
End Class

''' <summary>
''' Schema checks that run before any database work.
''' </summary>
Public Class WelreRixSchemaTests

    ''' <summary>
    ''' This class has no database fixture, so the test passes only because Insert rejects the XML
    ''' during schema validation, before it touches the database.
    ''' </summary>
    <Fact>
    Public Sub InvalidXmlIsRefusedByTheObjectsSchema()
        Dim customer As Base.BaseIntegrationObject = [Shared].Factory.Create("Customer")
        ' The XML has two faults, a CustomerID that is not a number and a Colour element the
        ' schema does not define; the message must start with the fixed prefix and name Colour.
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() customer.Insert("<CustomerObject><Customer><CustomerID>abc</CustomerID><Colour>red</Colour></Customer></CustomerObject>"))
        Assert.StartsWith("Invalid XML - Schema Validation Errors", ex.Message)
        Assert.Contains("Colour", ex.Message)
    End Sub
End Class
