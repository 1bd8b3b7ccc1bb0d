Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms
Imports MYOB.AccountRight.SDK
Imports MYOB.AccountRight.SDK.Contracts.Version2.Contact
Imports MYOB.AccountRight.SDK.Contracts.Version2.Inventory
Imports MYOB.AccountRight.SDK.Contracts.Version2.Sale
Imports Valtatia.AI.Manager

''' <summary>
''' Runs the AccountRight stand-in (stubs/MyobAccountRight) on 127.0.0.1:14351 with two company files;
''' the first holds 1001 active customers and items (two pages of 1000) and one inactive of each.
''' </summary>
Public Class MyobStandIn
    Implements IDisposable
    ''' <summary>
    ''' The fixed port; Url, the sign-in address in MyobTests and the process arguments all use it.
    ''' </summary>
    Public Const Port As Integer = 14351
    Public Const CompanyFileId As String = "11111111-0000-0000-0000-000000000001"
    ''' <summary>
    ''' The second company file has no users. It is the one the grant test picks from the company
    ''' list.
    ''' </summary>
    Public Const OtherFileId As String = "11111111-0000-0000-0000-000000000002"
    Public Shared ReadOnly Url As String = "http://127.0.0.1:" & Port & "/accountright"
    Private ReadOnly m_standIn As StandInProcess

    ''' <summary>
    ''' Builds a predictable UID from an index; for example, 4 gives
    ''' c0000000-0000-0000-0000-000000000004. The data and the tests both call this, so they agree.
    ''' </summary>
    Public Shared Function CustomerUid(ByVal i As Integer) As Guid
        Return New Guid("c0000000-0000-0000-0000-" & i.ToString("D12"))
    End Function

    ''' <summary>
    ''' Same scheme with a different first group, so an item UID never equals a customer UID.
    ''' </summary>
    Public Shared Function ItemUid(ByVal i As Integer) As Guid
        Return New Guid("10000000-0000-0000-0000-" & i.ToString("D12"))
    End Function

    Public Sub New()
        Dim sb As New StringBuilder("{""Developers"":[{""Key"":""key1"",""Secret"":""secret1""}],""CompanyFiles"":[")
        sb.Append("{""Id"":""" & CompanyFileId & """,""Name"":""Clearwater"",""LibraryPath"":""Clearwater"",""Users"":[{""UserId"":""Administrator"",""Password"":""pw""}],""Customers"":[")
        ' Customers 1 to 1002, of which only 1002 is inactive. Filtering on IsActive therefore
        ' leaves 1001, one more than a page of 1000.
        For i As Integer = 1 To 1002
            ' Argument 0 is the separating comma, left off before the first entry.
            sb.AppendFormat("{0}{{""UID"":""{1}"",""DisplayID"":""CUS{2}"",""IsActive"":{3},""IsIndividual"":false,""CompanyName"":""Company {2}"",""Addresses"":[{{""Street"":""{2} Quay St"",""City"":""Fremantle"",""State"":""WA"",""PostCode"":""6160"",""Country"":""Australia""}}]}}",
                If(i > 1, ",", ""), CustomerUid(i), i, If(i = 1002, "false", "true"))
        Next
        sb.Append("],""Items"":[")
        For i As Integer = 1 To 1002
            ' The first item's number holds an apostrophe and an ampersand, to exercise quoting
            ' and URL encoding in filters. The rest are "ITEM" plus the index.
            Dim strNumber As String = If(i = 1, "O'Neil & Co", "ITEM" & i)
            ' Every item has 5 on hand and a base price of 2.5, and its tax code UID is
            ' Guid.Empty.
            sb.AppendFormat("{0}{{""UID"":""{1}"",""Number"":""{2}"",""Name"":""Item {3}"",""IsActive"":{4},""IsInventoried"":true,""QuantityOnHand"":5,""SellingDetails"":{{""BaseSellingPrice"":2.5,""TaxCode"":{{""UID"":""{5}"",""Code"":""GST""}}}}}}",
                If(i > 1, ",", ""), ItemUid(i), strNumber, i, If(i = 1002, "false", "true"), Guid.Empty)
        Next
        sb.Append("]},{""Id"":""" & OtherFileId & """,""Name"":""Second File"",""LibraryPath"":""Second"",""Users"":[]}]}")
        Dim strData As String = Path.Combine(Path.GetTempPath(), "myob-standin-" & Guid.NewGuid().ToString("N") & ".json")
        File.WriteAllText(strData, sb.ToString())

        ' The process takes the port, then the quoted path of the JSON data file.
        m_standIn = New StandInProcess("MyobAccountRight", Port & " """ & strData & """")
    End Sub

    ''' <summary>The local API with the company file's user, as saved in Myob API.</summary>
    Public Shared Sub UseLocalSettings()
        g_AppSettings.MYOBUseCloud = False
        g_AppSettings.MYOBLocalApiUrl = Url
        g_AppSettings.MYOBCompanyFile = CompanyFileId
        g_AppSettings.MYOBNeedAuthorized = True
        g_AppSettings.MYOBUserID = "Administrator"
        g_AppSettings.MYOBPassword = "pw"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_standIn.Dispose()
    End Sub
End Class

''' <summary>
''' Answers, from another thread, each message box shown while it lives (Yes to a question, OK
''' otherwise) as a user clicking through would, keeping its text; other modal dialogs go to OnDialog.
''' </summary>
Public NotInheritable Class DialogAnswerer
    Implements IDisposable
    ''' <summary>
    ''' One entry per message box, added in the order the boxes were first seen.
    ''' </summary>
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>
    ''' When set, modal forms other than message boxes and frmWaitingStatus are passed to it on
    ''' their own UI thread. When Nothing, only message boxes are answered.
    ''' </summary>
    Public OnDialog As Action(Of Form)
    ''' <summary>
    ''' Forms already handled. A box still open at the next tick is not answered or recorded twice.
    ''' </summary>
    Private ReadOnly m_seen As New HashSet(Of Form)
    Private ReadOnly m_timer As Threading.Timer

    Public Sub New()
        ' Fires every 100 ms on a pool thread, so it keeps running while the test thread is
        ' blocked in a modal dialog.
        m_timer = New Threading.Timer(AddressOf Answer, Nothing, 100, 100)
    End Sub

    Private Sub Answer(ByVal state As Object)
        Dim aForms As Form()
        Try
            ' OpenForms can change while it is copied from this thread. If it throws, that tick is
            ' skipped and the next one tries again.
            aForms = Application.OpenForms.Cast(Of Form).ToArray()
        Catch ex As InvalidOperationException
            Exit Sub
        End Try
        For Each frm As Form In aForms
            ' Hidden forms, or forms without a handle, are left for a later tick, because
            ' BeginInvoke needs a handle.
            If Not frm.Visible OrElse Not frm.IsHandleCreated Then Continue For
            Dim blnMessageBox As Boolean = frm.GetType().Name = "MessageBoxForm"
            If Not blnMessageBox AndAlso (OnDialog Is Nothing OrElse Not frm.Modal OrElse TypeOf frm Is frmWaitingStatus) Then Continue For
            SyncLock m_seen
                If Not m_seen.Add(frm) Then Continue For
                If blnMessageBox Then
                    ' The recorded text is every private string field of the box joined with "|".
                    ' Tests therefore match with StartsWith or Contains.
                    Texts.Add(String.Join("|", frm.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                        Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(frm)))))
                End If
            End SyncLock
            If blnMessageBox Then
                ' Yes when the box has a Yes button, so confirmations go ahead; otherwise OK.
                Dim answer As DialogResult = If(frm.Controls.OfType(Of Button).Any(Function(b) b.Text = "Yes"), DialogResult.Yes, DialogResult.OK)
                ' Setting DialogResult closes the modal box. It is marshalled with BeginInvoke so
                ' that it runs on the box's own thread.
                frm.BeginInvoke(New Action(Sub() frm.DialogResult = answer))
            Else
                frm.BeginInvoke(New Action(Sub() OnDialog(frm)))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops polling; boxes shown after this are not answered.
        m_timer.Dispose()
    End Sub
End Class

''' <summary>What a user does on the forms: click a ribbon tool; and the test data put in a database.</summary>
Friend Module MyobFormActions
    Friend Sub ClickTool(ByVal frm As Form, ByVal strKey As String)
        ' Searches every nested control for "Ribbon", takes its first ToolStrip and clicks the
        ' item with this key.
        frm.Controls.Find("Ribbon", True).OfType(Of ToolStrip).First().Items(strKey).PerformClick()
    End Sub

    Friend Sub Execute(ByVal strConnection As String, ByVal strSql As String, ByVal ParamArray aobjValues() As Object)
        Using cn As New SqlConnection(strConnection)
            cn.Open()
            Using cmd As New SqlCommand(strSql, cn)
                For i As Integer = 0 To aobjValues.Length - 1
                    ' AddWithValue takes the SQL type from each value's .NET type, such as Guid or
                    ' Date.
                    cmd.Parameters.AddWithValue("@p" & i, aobjValues(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Module

<Collection("SQL Server stand-in")>
Public Class MyobTests
    Implements IClassFixture(Of MyobStandIn)

    ''' <summary>
    ''' Runs before each test, so a test that changed the MYOB settings (such as the wrong-password
    ''' test) does not affect the next.
    ''' </summary>
    Public Sub New(ByVal standIn As MyobStandIn)
        MyobStandIn.UseLocalSettings()
        ' As in the window: worker events come back on the thread that owns the forms.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    ''' <summary>
    ''' The saved sign-in token sits beside the settings file. The tests that create it delete it at
    ''' the end.
    ''' </summary>
    Private Shared ReadOnly TokenFile As String = Path.Combine(Path.GetDirectoryName(clsSettings.SettingsFile), "MyobOAuth.json")

    ''' <summary>Myob API shown, set to the cloud with the stand-in's developer key and the given secret.</summary>
    Private Shared Function CloudForm(ByVal strSecret As String) As frmMyobAPI
        g_AppSettings.MYOBCloudApiUrl = MyobStandIn.Url
        g_AppSettings.MYOBAuthUrl = "http://127.0.0.1:" & MyobStandIn.Port & "/oauth2"
        Dim frm As New frmMyobAPI()
        frm.Show()
        frm.rdbUseMyobCloud.Checked = True
        frm.txtMyobDeveloperKey.Text = "key1"
        frm.txtMyobDeveloperSecret.Text = strSecret
        Return frm
    End Function

    ''' <summary>Answers the sign-in prompt as the README says: fetches the address shown and pastes where it redirects.</summary>
    Private Shared Sub PasteSignInRedirect(ByVal dlg As Form)
        Dim txt As TextBox = dlg.Controls.OfType(Of TextBox).First()
        ' With redirects off, the response itself carries the Location header, instead of the
        ' request following it.
        Dim request As HttpWebRequest = CType(WebRequest.Create(txt.Text), HttpWebRequest)
        request.AllowAutoRedirect = False
        Using response As WebResponse = request.GetResponse()
            txt.Text = response.Headers("Location")
        End Using
        ' The prompt must have an AcceptButton; clicking it submits the pasted address.
        dlg.AcceptButton.PerformClick()
    End Sub

    <Fact>
    Public Sub MyobApiGrantsAccessThroughTheSignInAddressAndSavesThePickedCompanyFile()
        Dim settingsFile As New SettingsFileKept()
        ' Cleared so that the company file has to come from the picker.
        g_AppSettings.MYOBCompanyFile = ""
        Dim strShown As String = Nothing
        Using answerer As New DialogAnswerer(), frm As frmMyobAPI = CloudForm("secret1")
            ' The first dialog is the sign-in prompt, whose text is kept for the address
            ' assertion. The later one is the company list.
            answerer.OnDialog = Sub(dlg)
                                    Dim list As frmMyobCompanyList = TryCast(dlg, frmMyobCompanyList)
                                    If list Is Nothing Then strShown = dlg.Controls.OfType(Of TextBox).First().Text : PasteSignInRedirect(dlg) : Exit Sub
                                    ' Row 1 is the second company file, whose ID and name are
                                    ' asserted below.
                                    list.gvData.CurrentCell = list.gvData.Rows(1).Cells("Name")
                                    list.btnOK.PerformClick()
                                End Sub
            frm.btnGrantAccessToMyOB.PerformClick()
            Assert.Contains("/oauth2/account/authorize?client_id=key1&redirect_uri=http%3a%2f%2fdesktop&response_type=code&scope=CompanyFile", strShown)
            ' A successful grant writes the token file.
            Assert.True(File.Exists(TokenFile))
            frm.btnMyobCompanyFile.PerformClick()
            Assert.Equal(MyobStandIn.OtherFileId, frm.txtMyobCompanyFile.Text)
            Assert.Equal("Second File", frm.lblCompanyName.Text)
            ClickTool(frm, "Save")
            Assert.Contains(answerer.Texts, Function(t) t.Contains("Save Successfully!"))
        End Using
        ' Loaded from disk, so the assertions see what Save wrote.
        Dim saved As clsSettings = clsSettings.LoadSettings()
        Assert.Equal(MyobStandIn.OtherFileId, saved.MYOBCompanyFile)
        Assert.True(saved.MYOBUseCloud)
        ' Cleanup: remove the token, restore the settings file, then reset the globals to the
        ' local API for later tests.
        File.Delete(TokenFile)
        settingsFile.PutBack()
        MyobStandIn.UseLocalSettings()
    End Sub

    <Fact>
    Public Sub SaleOrderUploadsAsAnItemInvoiceAndIsMarkedUploaded()
        Dim gOrder As Guid = NewOrder(MyobStandIn.CustomerUid(4), "ITEM7")
        Dim gUnknown As Guid = NewOrder(MyobStandIn.CustomerUid(4), "NOSUCH")
        Dim gNoCustomer As Guid = NewOrder(Guid.NewGuid(), "ITEM8")
        Using answerer As New DialogAnswerer()
            ' Upload gives how the detail form closed; only a successful upload gives OK.
            Assert.Equal(DialogResult.OK, Upload(gOrder))
            Assert.NotEqual(DialogResult.OK, Upload(gUnknown))
            Assert.Contains(answerer.Texts, Function(t) t.Contains("Item Number 'NOSUCH' does not exist in Myob."))
            Assert.NotEqual(DialogResult.OK, Upload(gNoCustomer))
            Assert.Contains(answerer.Texts, Function(t) t.Contains("The customer could not be found"))
        End Using
        Dim dtOrders As DataTable = clsDbOrders.GetOrderList(False)
        ' Only the uploaded order is marked in the database; the refused one stays unmarked.
        Assert.True(CBool(dtOrders.Select("ID='" & gOrder.ToString & "'")(0)("IsUploaded")))
        Assert.False(CBool(dtOrders.Select("ID='" & gUnknown.ToString & "'")(0)("IsUploaded")))
        Using client As New WebClient()
            ' The company-file header is the Base64 of user:password, the same pair
            ' UseLocalSettings sets.
            client.Headers("x-myobapi-cftoken") = Convert.ToBase64String(Encoding.UTF8.GetBytes("Administrator:pw"))
            ' The stored invoice names item 7's UID, so ITEM7 was resolved to its UID before
            ' posting.
            Assert.Contains(MyobStandIn.ItemUid(7).ToString(), client.DownloadString(MyobStandIn.Url & "/" & MyobStandIn.CompanyFileId & "/Sale/Invoice/Item"))
        End Using
    End Sub

    <Fact>
    Public Sub StocktakeDetailShowsCountedMinusOnHand()
        Dim gStocktake As Guid = Guid.NewGuid(), gItem As Guid = Guid.NewGuid()
        Execute(g_strConnectionString, "INSERT INTO [Stocktakes] ([ID], [Reference], [DateCreated]) VALUES (@p0, @p1, @p2)", gStocktake, "ST-1", New Date(2024, 6, 1))
        ' 10.5 on hand against a count of 8 gives a difference of 8 - 10.5 = -2.5.
        Execute(g_strConnectionString, "INSERT INTO [Items] ([ID], [ItemNumber], [ItemName], [QtyOnHand]) VALUES (@p0, 'W1', 'Widget', 10.5)", gItem)
        Execute(g_strConnectionString, "INSERT INTO [StocktakeDetails] ([ID], [StocktakeID], [ItemID], [ItemNumber], [ItemName], [Qty]) VALUES (@p0, @p1, @p2, 'W1', 'Widget', 8)", Guid.NewGuid(), gStocktake, gItem)
        Dim row As DataRow = clsDbStocktakes.GetStocktakeList(True).Select("ID='" & gStocktake.ToString & "'")(0)
        Using frm As New frmStocktakeDetail(row)
            frm.Show()
            Assert.Equal("ST-1", frm.lblReference.Text)
            Assert.Equal(-2.5D, CDec(DirectCast(frm.gvData.DataSource, DataTable).Rows(0)("Difference")))
            ClickTool(frm, "OK")
            Assert.Equal(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    Private Shared Function NewOrder(ByVal gCustomer As Guid, ByVal strItemNumber As String) As Guid
        Dim gOrder As Guid = Guid.NewGuid()
        ' The customer name is always the same; only the customer ID decides whether the customer
        ' is found.
        Execute(g_strConnectionString, "INSERT INTO [Orders] ([ID], [CustomerID], [CustomerName], [IsUploaded], [DateCreated]) VALUES (@p0, @p1, 'Company 4', 0, @p2)", gOrder, gCustomer, New Date(2024, 5, 2))
        Execute(g_strConnectionString, "INSERT INTO [OrderDetails] ([ID], [OrderID], [ItemNumber], [ItemName], [Qty]) VALUES (@p0, @p1, @p2, 'x', 1)", Guid.NewGuid(), gOrder, strItemNumber)
        Return gOrder
    End Function

    ''' <summary>Opens the order as frmMYOBSaleOrder does and clicks Upload Sale Order; gives how the form closed.</summary>
    Private Shared Function Upload(ByVal gOrder As Guid) As DialogResult
        Dim row As DataRow = clsDbOrders.GetOrderList(True).Select("ID='" & gOrder.ToString & "'")(0)
        Using frm As New frmSaleOrderDetail(row)
            frm.Show()
            ' The detail form's upload tool decides the DialogResult returned below.
            ClickTool(frm, "UploadSaleOrder")
            Return frm.DialogResult
        End Using
    End Function

    <Fact>
    Public Sub CustomersAndItemsComeInPagesOfActiveOnes()
        ' ConnectToMyob and then OpenCompanyFile must run before g_maMyob is used, as every test
        ' here does.
        clsMyobHelper.ConnectToMyob(False)
        clsMyobHelper.OpenCompanyFile()
        Dim page1 = g_maMyob.GetContactCustomers("$top=1000&$skip=0&$filter=IsActive eq true")
        Dim page2 = g_maMyob.GetContactCustomers("$top=1000&$skip=1000&$filter=IsActive eq true")
        ' Count is the total matching the filter (1001), while Items holds at most $top entries.
        Assert.Equal(1001L, page1.Count.Value)
        Assert.Equal(1000, page1.Items.Length)
        ' The second page holds only customer 1001, because 1002 is inactive.
        Assert.Equal(MyobStandIn.CustomerUid(1001), page2.Items.Single().UID)
        Assert.Equal("Fremantle", page2.Items(0).Addresses.First().City)

        ' The forms double quotes and URL-encode a number before it goes into the filter.
        Dim strNumber As String = WebUtility.UrlEncode("O'Neil & Co".Replace("'", "''"))
        ' The apostrophe is doubled for the OData string, then URL-encoded so the ampersand does
        ' not split the query.
        Dim items = g_maMyob.GetInventoryItems("$filter=IsActive eq true and Number eq '" & strNumber & "'")
        Assert.Equal(MyobStandIn.ItemUid(1), items.Items.Single().UID)
        Assert.Equal(2.5D, items.Items(0).SellingDetails.BaseSellingPrice)
        ' Item 1002 is inactive too, so the active count is 1001.
        Assert.Equal(1001L, g_maMyob.GetInventoryItems("$top=1000&$skip=0&$filter=IsActive eq true").Count.Value)
    End Sub

    <Fact>
    Public Sub ItemInvoiceIsPostedAndOneWithAnUnknownItemIsRefused()
        clsMyobHelper.ConnectToMyob(False)
        clsMyobHelper.OpenCompanyFile()
        ' Posts an open invoice for customer 3 with one line of two units of item 2 at 2.5.
        g_maMyob.InsertSaleItemInvoice(Invoice(MyobStandIn.ItemUid(2)))
        Using client As New WebClient()
            client.Headers("x-myobapi-cftoken") = Convert.ToBase64String(Encoding.UTF8.GetBytes("Administrator:pw"))
            Dim strStored As String = client.DownloadString(MyobStandIn.Url & "/" & MyobStandIn.CompanyFileId & "/Sale/Invoice/Item")
            Assert.Contains(MyobStandIn.ItemUid(2).ToString(), strStored)
            Assert.Contains("""Status"":""Open""", strStored)
        End Using

        Dim ex = Assert.Throws(Of ApiValidationException)(Sub() g_maMyob.InsertSaleItemInvoice(Invoice(Guid.NewGuid())))
        Assert.Equal("The item could not be found", ex.Errors(0).Message)
    End Sub

    <Fact>
    Public Sub WrongCompanyFilePasswordIsACommunicationError()
        ' Connecting and opening still succeed with the wrong password; the failure only comes
        ' with the first data request.
        g_AppSettings.MYOBPassword = "wrong"
        clsMyobHelper.ConnectToMyob(False)
        clsMyobHelper.OpenCompanyFile()
        Dim ex = Assert.Throws(Of ApiCommunicationException)(Sub() g_maMyob.GetContactCustomers("$top=1"))
        Assert.Contains("401", ex.InnerException.Message)
    End Sub

    <Fact>
    Public Sub GrantWithAWrongSecretShowsTheErrorAndAnExpiredTokenIsRefreshed()
        ' OnDialog answers the sign-in prompt on both grant attempts.
        Using answerer As New DialogAnswerer With {.OnDialog = AddressOf PasteSignInRedirect}, frm As frmMyobAPI = CloudForm("wrong")
            frm.btnGrantAccessToMyOB.PerformClick()
            Assert.Contains(answerer.Texts, Function(t) t.Contains("MYOB sign-in failed"))
            ' A failed grant leaves the form open, so the secret can be corrected and tried again.
            Assert.True(frm.Visible)
            frm.txtMyobDeveloperSecret.Text = "secret1"
            frm.btnGrantAccessToMyOB.PerformClick()
        End Using
        ' Later connections take the saved token, refreshed once it has run out.
        Dim objToken = Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(TokenFile))
        ' An expiry one minute in the past makes the next connection refresh the token.
        objToken("expires") = Date.UtcNow.AddMinutes(-1)
        File.WriteAllText(TokenFile, objToken.ToString())
        clsMyobHelper.ConnectToMyob(False)
        ' The refresh writes a different access token to the file.
        Assert.NotEqual(CStr(objToken("access_token")), CStr(Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(TokenFile))("access_token")))
        clsMyobHelper.OpenCompanyFile()
        ' A request made with the refreshed token still succeeds.
        Assert.Equal(1001L, g_maMyob.GetContactCustomers("$top=1&$filter=IsActive eq true").Count.Value)
        File.Delete(TokenFile)
        MyobStandIn.UseLocalSettings()
    End Sub

    ''' <summary>
    ''' Builds an open invoice for customer 3 with one line of two units at 2.5. Only the item UID
    ''' varies between calls.
    ''' </summary>
    Private Shared Function Invoice(ByVal gItem As Guid) As ItemInvoice
        Dim line As New ItemInvoiceLine With {.Item = New ItemLink With {.UID = gItem}, .Description = "x", .ShipQuantity = 2, .UnitPrice = 2.5D}
        Return New ItemInvoice With {.Status = SaleStatus.Open, .Customer = New CustomerLink With {.UID = MyobStandIn.CustomerUid(3)},
            .[Date] = New Date(2024, 5, 1), .Lines = {line}}
    End Function
End Class
