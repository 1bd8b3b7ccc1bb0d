Imports System.Net
Imports System.Text
Imports Valtatia.AI.Manager
Imports Valtatia.AI.Manager.com.netsuite.webservices

''' <summary>
''' Starts the NetSuite stand-in (stubs/NetSuite) on 127.0.0.1 with 6 active customers and 6 active vendors
''' (and one inactive of each), checking the token signature of the client below, points the proxy's web service address at it, and stops it at the end.
''' </summary>
Public Class NetSuiteStandIn
    Implements IDisposable

    Public Const Port As Integer = 14340
    Public Const Account As String = "TSTDRV77"
    Public ReadOnly Url As String = "http://127.0.0.1:" & Port & "/services/NetSuitePort_2018_2"
    Private ReadOnly m_standIn As StandInProcess
    Private ReadOnly m_strDataFile As String

    Public Sub New()
        ' Customer i and vendor i belong to subsidiary 1 when i is odd and 2 when even; number 7 is inactive.
        Dim sb As New StringBuilder("<records xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:r=""urn:relationships_2018_2.lists.webservices.netsuite.com"">")
        For Each strType In {"Customer", "Vendor"}
            For i = 1 To 7
                sb.AppendFormat("<record xsi:type=""r:{0}""><r:companyName>{0} {1}</r:companyName><r:subsidiary internalId=""{2}""/><r:isInactive>{3}</r:isInactive></record>",
                                strType, i, 2 - i Mod 2, If(i = 7, "true", "false"))
            Next
        Next
        m_strDataFile = Path.Combine(Path.GetTempPath(), "netsuite-" & Guid.NewGuid().ToString("N") & ".xml")
        File.WriteAllText(m_strDataFile, sb.Append("</records>").ToString())
        m_standIn = New StandInProcess("NetSuite", String.Format("--port {0} --account {1} --consumer-secret cs --token-secret ts --data ""{2}""", Port, Account, m_strDataFile))
        If m_standIn.FirstLine Is Nothing OrElse Not m_standIn.FirstLine.StartsWith("NetSuite stand-in") Then Throw New InvalidOperationException("NetSuite stand-in did not start: " & m_standIn.FirstLine)
        Global.Valtatia.AI.Manager.My.MySettings.Default("Valtatia_AI_Manager_com_netsuite_webservices_NetSuiteService") = Url
    End Sub

    ''' <summary>A client logged in by token, or by email and password with the token settings left empty, as the service and the forms make it.</summary>
    Public Function NewClient(Optional strAccount As String = Account, Optional blnPasswordLogin As Boolean = False) As clsNetSuite
        Dim config As New clsNetSuiteAPIConfiguration
        config.NSApiUrl = Url
        config.NSUseTBA = Not blnPasswordLogin
        config.NSAccountID = strAccount
        If blnPasswordLogin Then
            config.NSEmail = "sync@example.com" : config.NSPassword = "pw" : config.NSRoleID = "3"
        Else
            config.NSConsumerKey = "ck" : config.NSConsumerSecret = "cs" : config.NSTokenID = "tk" : config.NSTokenSecret = "ts"
        End If
        Dim client As New clsNetSuite(config)
        client.SetServicePreferences(True, 5)
        Return client
    End Function

    ''' <summary>Makes the stand-in answer the next calls with "Only one request…".</summary>
    Public Sub FailNext(intCount As Integer)
        Using web As New WebClient()
            web.DownloadString("http://127.0.0.1:" & Port & "/stub/fail-next?count=" & intCount)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_standIn.Dispose()
        File.Delete(m_strDataFile)
    End Sub
End Class

<Collection("SQL Server stand-in")>
Public Class NetSuiteTests
    Implements IClassFixture(Of NetSuiteStandIn)

    Private Const JobRefField As String = "889"
    Private Const BrivoRixIdField As String = "890"
    Private ReadOnly m_standIn As NetSuiteStandIn

    Public Sub New(standIn As NetSuiteStandIn)
        m_standIn = standIn
    End Sub

    ' A purchase order as the service builds it: vendor, subsidiary, PO type and job reference, one line per BrivoRix item.
    Private Function NewPurchaseOrder(strJobRef As String, ParamArray lines() As Decimal) As PurchaseOrder
        Dim po As New PurchaseOrder
        po.entity = New RecordRef With {.internalId = "8"}
        po.subsidiary = New RecordRef With {.internalId = "1"}
        po.customFieldList = New CustomFieldRef() {
            New SelectCustomFieldRef With {.internalId = "887", .value = New ListOrRecordRef With {.internalId = "3"}},
            New StringCustomFieldRef With {.internalId = JobRefField, .value = strJobRef}}
        po.itemList = New PurchaseOrderItemList With {.item = lines.Select(Function(q, i) New PurchaseOrderItem With {
            .item = New RecordRef With {.internalId = "55"}, .quantity = q, .quantitySpecified = True,
            .customFieldList = New CustomFieldRef() {New StringCustomFieldRef With {.internalId = BrivoRixIdField, .value = "ITEM" & (i + 1)}}}).ToArray()}
        Return po
    End Function

    <Fact>
    Public Sub TestNetSuiteButtonSavesAndReportsAWrongAccount()
        Dim settingsFile As New SettingsFileKept()
        Threading.SynchronizationContext.SetSynchronizationContext(New Windows.Forms.WindowsFormsSynchronizationContext())
        Using answerer As New DialogAnswerer(), frm As New frmNetSuiteAPI()
            frm.Show()
            frm.rdbUseNSTBA.Checked = True
            frm.txtNSAPIURL.Text = m_standIn.Url
            frm.txtNSAccountID.Text = NetSuiteStandIn.Account
            frm.txtNSConsumerKey.Text = "ck" : frm.txtNSConsumerSecret.Text = "cs" : frm.txtNSTokenID.Text = "tk" : frm.txtNSTokenSecret.Text = "ts"
            frm.btnTestNetSuite.PerformClick()
            Assert.DoesNotContain(answerer.Texts, Function(t) t.Contains("Tested Failed!"))
            frm.txtNSAccountID.Text = "WRONG1"
            frm.btnTestNetSuite.PerformClick()
            Assert.Contains(answerer.Texts, Function(t) t.Contains("Tested Failed!") AndAlso t.Contains("Invalid login"))
        End Using
        Assert.Equal("WRONG1", clsSettings.LoadSettings().NSAccountID)
        settingsFile.PutBack()
    End Sub

    <Fact>
    Public Sub CustomerCountCountsActiveCustomers()
        Assert.Equal(6, m_standIn.NewClient().GetCustomerCount())
    End Sub

    <Fact>
    Public Sub CustomerAndVendorListsSpanTwoPages()
        Dim client = m_standIn.NewClient()
        Dim customers = client.GetCustomerList()
        Assert.Equal({"Customer 1", "Customer 2", "Customer 3", "Customer 4", "Customer 5", "Customer 6"}, customers.Select(Function(c) c.companyName))
        Assert.Equal({"Customer 2", "Customer 4", "Customer 6"}, client.GetCustomerList("2").Select(Function(c) c.companyName))
        ' The secondary subsidiary goes to the service as the subsidiary join.
        Assert.Equal({"Customer 1", "Customer 3", "Customer 5"}, client.GetCustomerList("-1", "1").Select(Function(c) c.companyName))
        Assert.Equal(6, client.GetVendorList().Count)
        Assert.Equal({"Vendor 1", "Vendor 3", "Vendor 5"}, client.GetVendorList("1").Select(Function(v) v.companyName))
        ' Under password login the second page goes with the password passport alone, no unsigned token passport.
        Dim passwordClient = m_standIn.NewClient(blnPasswordLogin:=True)
        Assert.Equal(6, passwordClient.GetCustomerList().Count)
        Assert.Equal(6, passwordClient.GetVendorList().Count)
    End Sub

    <Fact>
    Public Sub PurchaseOrderIsAddedFoundByJobRefUpdatedAndDeleted()
        Dim client = m_standIn.NewClient()
        client.AddRecord(NewPurchaseOrder("PO-T1", 10D))

        ' The service reads the order with its lines, changes a line, adds one and sends it back.
        client.SetServicePreferences(False, 5)
        Dim po = client.GetPurchaseOrderByJobRef("PO-T1", JobRefField)
        Assert.Single(po.itemList.item)
        po.itemList.item(0).quantity = 12D
        Dim added = NewPurchaseOrder("PO-T1", 2D).itemList.item(0)
        po.itemList.item = {po.itemList.item(0), added}
        po.itemList.replaceAll = False
        client.SetServicePreferences(True, 5)
        client.UpdateRecord(po)

        client.SetServicePreferences(False, 5)
        Dim updated = client.GetPurchaseOrderByJobRef("PO-T1", JobRefField)
        Assert.Equal({12D, 2D}, updated.itemList.item.Select(Function(l) CDec(l.quantity)))

        Dim reason As New DeletionReason With {.deletionReasonCode = New RecordRef With {.internalId = "1"}, .deletionReasonMemo = "PO Deleted from BrivoRix"}
        client.DeleteRecord(New RecordRef With {.type = RecordType.purchaseOrder, .typeSpecified = True, .internalId = po.internalId}, reason)
        Assert.Null(client.GetPurchaseOrderByJobRef("PO-T1", JobRefField))
    End Sub

    <Fact>
    Public Sub ItemReceiptIsInitializedFromPurchaseOrderAndAdded()
        Dim client = m_standIn.NewClient()
        client.AddRecord(NewPurchaseOrder("PO-T2", 10D, 3D))
        Dim po = client.GetPurchaseOrderByJobRef("PO-T2", JobRefField)

        Dim init As New InitializeRecord With {.type = InitializeType.itemReceipt,
            .reference = New InitializeRef With {.type = InitializeRefType.purchaseOrder, .typeSpecified = True, .internalId = po.internalId}}
        Dim receipt As ItemReceipt = client.IniRecord(init).record
        Assert.Equal(2, receipt.itemList.item.Length)
        ' As the service does: only the line whose BrivoRix id is on the receipt is received.
        For Each line In receipt.itemList.item
            Dim received = CType(line.customFieldList(0), StringCustomFieldRef).value = "ITEM1"
            line.quantity = If(received, 4, 0) : line.itemReceive = received : line.itemReceiveSpecified = True
        Next
        receipt.tranDate = Date.Today : receipt.tranDateSpecified = True
        receipt.itemList.replaceAll = True
        Dim response = client.AddRecord(receipt)
        Assert.False(String.IsNullOrEmpty(client.GetItemReceiptByInternalID(CType(response.baseRef, RecordRef).internalId).tranId))

        ' What is left to receive: 6 of the first line, all 3 of the second.
        Dim rest As ItemReceipt = client.IniRecord(init).record
        Assert.Equal({6.0, 3.0}, rest.itemList.item.Select(Function(l) l.quantity))
    End Sub

    <Fact>
    Public Sub FailureRaisesTheErrorAndOnlyOneRequestIsRetried()
        Dim client = m_standIn.NewClient()
        m_standIn.FailNext(2)
        Assert.Equal(6, client.GetCustomerCount())

        Dim ex = Assert.Throws(Of Exception)(Sub() client.DeleteRecord(New RecordRef With {.type = RecordType.purchaseOrder, .typeSpecified = True, .internalId = "9999"}, New DeletionReason))
        Assert.Equal("That record does not exist.", ex.Message)
        ' A purchase order for a vendor NetSuite doesn't hold is refused.
        Dim po = NewPurchaseOrder("PO-T3", 1D)
        po.entity.internalId = "424242"
        Assert.Contains("Invalid entity reference key 424242", Assert.Throws(Of Exception)(Sub() client.AddRecord(po)).Message)
        ' A wrong account is refused at login.
        Assert.Contains("Invalid login", Assert.ThrowsAny(Of Exception)(Sub() m_standIn.NewClient("OTHER").GetCustomerCount()).Message)
    End Sub
End Class
