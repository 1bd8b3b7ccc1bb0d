Imports System.Reflection
Imports System.Windows.Forms
Imports Valtatia.AI.Manager

''' <summary>
''' The MYOB forms that show their record count in frmMain's status bar, opened as its MDI children
''' against the AccountRight and SQL Server stand-ins.
''' </summary>
<Collection("SQL Server stand-in")>
Public Class MyobFormTests
    Implements IClassFixture(Of MyobStandIn)

    ''' <summary>
    ''' The MDI parent of every form a test opens. Its status bar label is where the record counts
    ''' are read.
    ''' </summary>
    Private ReadOnly m_frmMain As frmMain

    Public Sub New(ByVal standIn As MyobStandIn)
        MyobStandIn.UseLocalSettings()
        ' Installed on the test thread so that worker events posted back by the forms run on this
        ' thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' IsMdiContainer must be true before Open gives children this form as their MdiParent.
        m_frmMain = New frmMain With {.IsMdiContainer = True}
        m_frmMain.Show()
    End Sub

    ''' <summary>
    ''' The New constraint lets any form type be built here. Setting MdiParent before Show makes the
    ''' form a child that reports into frmMain's status bar.
    ''' </summary>
    Private Function Open(Of T As {Form, New})() As T
        Dim frm As New T With {.MdiParent = m_frmMain}
        frm.Show()
        Return frm
    End Function

    ''' <summary>Moves onto a column's header in the grid and clicks it, as a user picking the Find column.</summary>
    Private Shared Sub ClickHeader(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal strColumn As String)
        ' The grid's rows are shown by a DataGridView inside it, so the header events are sent to
        ' that view.
        Dim view As DataGridView = grid.Controls.OfType(Of DataGridView).First()
        ' Row index -1 asks for the header cell. The click point is its centre; for example, a
        ' header at X 100 with width 80 is clicked at X 140.
        Dim rect As Drawing.Rectangle = view.GetCellDisplayRectangle(view.Columns(strColumn).Index, -1, False)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, rect.X + rect.Width \ 2, rect.Y + rect.Height \ 2, 0)
        For Each strEvent As String In {"OnMouseMove", "OnMouseClick"}
            ' OnMouseMove and OnMouseClick are protected, so they are called by reflection, in the
            ' same order a real pointer would trigger them.
            GetType(Control).GetMethod(strEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(view, {args})
        Next
    End Sub

    Private Shared Sub PressEnter(ByVal txt As TextBox, ByVal strText As String)
        txt.Text = strText
        ' Raises KeyPress with character 13 (Enter) through the protected method, because the form
        ' filters on Enter.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    <Fact>
    Public Sub DownloadedCustomersReplaceTheTableAndAClickedColumnFilters()
        ' A row the download must remove; the final assertions check that it is gone.
        Execute(g_strConnectionString, "INSERT INTO [Customers] ([ID], [CustomerNumber], [CompanyName]) VALUES (@p0, 'old', 'Stale Pty')", Guid.NewGuid())
        Using answerer As New DialogAnswerer(), frm As frmCustomerView = Open(Of frmCustomerView)()
            ClickTool(frm, "Download Myob Customer")
            Assert.Empty(answerer.Texts.Where(Function(t) t.Contains("Error")))
            ' 1001 active customers arrive across two pages of 1000. The inactive one is left out.
            Assert.Equal(1001, frm.gvData.Rows.Count)
            Assert.Equal("Total records: 1001", m_frmMain.tssTotalRecords.Text)
            ClickHeader(frm.gvData, "Name")
            Assert.Equal("<Name>", frm.lblFind.Text)
            ' Names run from "Company 1" to "Company 1001", so only one row matches.
            PressEnter(frm.txtFilter, "Company 1000")
            Assert.Equal(1, frm.gvData.Rows.Count)
            ' Filtering another column drops the Name filter: every customer is in Fremantle.
            ClickHeader(frm.gvData, "Suburb")
            PressEnter(frm.txtFilter, "Fremantle")
            ' Every customer shares the suburb, so this filter leaves all 1001 rows, which proves
            ' the Name filter was dropped.
            Assert.Equal(1001, frm.gvData.Rows.Count)
        End Using
        ' Read from the database after the form has closed, to show the download replaced the
        ' table.
        Dim dt As DataTable = clsDbCustomers.GetCustomerList()
        Assert.Equal(0, dt.Select("CompanyName='Stale Pty'").Length)
        Assert.Equal("Fremantle", dt.Select("CompanyName='Company 1001'")(0)("Suburb"))
    End Sub

    <Fact>
    Public Sub DownloadedItemsReplaceTheTable()
        Using answerer As New DialogAnswerer(), frm As frmItemView = Open(Of frmItemView)()
            ClickTool(frm, "Download Myob Item")
            Assert.Equal(1001, frm.gvData.Rows.Count)
        End Using
        Dim dt As DataTable = clsDbItems.GetItemList()
        Assert.Equal(1001, dt.Rows.Count)
        Assert.Equal(2.5D, CDec(dt.Select("ItemNumber='ITEM2'")(0)("SellPrice")))
    End Sub

    <Fact>
    Public Sub DeletedStocktakeLeavesTheList()
        Dim gStocktake As Guid = Guid.NewGuid()
        Execute(g_strConnectionString, "INSERT INTO [Stocktakes] ([ID], [Reference], [DateCreated]) VALUES (@p0, 'ST-DEL', @p1)", gStocktake, New Date(2024, 6, 3))
        Using answerer As New DialogAnswerer(), frm As frmStocktake = Open(Of frmStocktake)()
            Dim view As DataGridView = frm.gvData.Controls.OfType(Of DataGridView).First()
            ' The row is found by its bound ID, because the grid's order is not fixed by this
            ' test.
            Dim row As DataGridViewRow = view.Rows.Cast(Of DataGridViewRow).First(Function(r) DirectCast(r.DataBoundItem, DataRowView)("ID").Equals(gStocktake))
            ' Calls the protected OnCellMouseDown on that row, as a user's click would, so the
            ' delete acts on it.
            GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(view, {New DataGridViewCellMouseEventArgs(0, row.Index, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))})
            ClickTool(frm, "DeleteStocktake")
            ' DialogAnswerer answers the confirmation with Yes. Its text names the stocktake's
            ' reference.
            Assert.Contains(answerer.Texts, Function(t) t.Contains("ST-DEL"))
        End Using
        Assert.Equal(0, clsDbStocktakes.GetStocktakeList(False).Select("ID='" & gStocktake.ToString & "'").Length)
    End Sub

    <Fact>
    Public Sub InvoicesListTheErpSalesInvoices()
        ' Inserted into the ERP database, not the main one, since that is where the invoice form
        ' reads from.
        Execute(g_strConnectionStringBrivoRix, "INSERT INTO [SalesInvoice] ([Name], [SalesInvoiceTypeID], [InvoiceDate], [StatusID], [CustomerID], [CustomerReference], [Exported], [Version], [PaymentReceived]) VALUES ('INV-77', 1, @p0, 2, 1, 'PO-5', 0, 1, 0)", New Date(2024, 7, 1))
        Using frm As frmMYOBInvoices = Open(Of frmMYOBInvoices)()
            Dim t As DataTable = DirectCast(frm.gvData.DataSource, DataTable)
            Assert.Equal(1, t.Select("Name='INV-77'").Length)
            ' The status bar total must equal the number of rows the form loaded.
            Assert.Equal("Total records: " & t.Rows.Count, m_frmMain.tssTotalRecords.Text)
        End Using
        ' The invoice is removed because the SQL Server collection shares this database with other
        ' tests.
        Execute(g_strConnectionStringBrivoRix, "DELETE FROM [SalesInvoice] WHERE [Name]=@p0", "INV-77")
    End Sub
End Class
