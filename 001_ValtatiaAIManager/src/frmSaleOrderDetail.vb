' Shows one stored sale order in a grid and uploads it to the accounting company file as an item
' invoice, then marks the order as uploaded in the database. The constructor takes the order row,
' Load fills the labels and grid from it, and the toolbar starts a background worker while a modal
' waiting form is shown. The worker builds the invoice line by line, looking up each item by
' number, and records success in a shared flag. The completion handler reads that flag to close
' this form with OK.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports MYOB.AccountRight.SDK
Imports MYOB.AccountRight.SDK.Contracts.Version2
Imports MYOB.AccountRight.SDK.Contracts.Version2.Inventory
Imports System.Data.SqlClient
Imports MYOB.AccountRight.SDK.Contracts.Version2.Sale
Imports MYOB.AccountRight.SDK.Contracts.Version2.Contact

Public Class frmSaleOrderDetail

    Private m_guidOrderID As Guid
    ''' <summary>
    ''' Order row passed to the constructor; every later step reads its ID, customer and date
    ''' fields.
    ''' </summary>
    Private m_drOrder As DataRow
    Private m_dtOrderDetail As DataTable
    Private m_guidCustomerID As Guid
    Private m_dOrderDate As Date
    ''' <summary>
    ''' Waiting form shown modally during the upload and closed by the completion handler.
    ''' </summary>
    Private m_frmWatingStatus As frmWaitingStatus
    ''' <summary>
    ''' Set only by the worker after both the invoice insert and the database update succeed, and
    ''' read on completion.
    ''' </summary>
    Private m_blnIsSuccess As Boolean = False

    ''' <summary>
    ''' Finds active inventory items whose Number equals the given code, for use in building invoice
    ''' lines.
    ''' </summary>
    Private Function GetItemList(ByVal strItemCode As String) As MYOB.AccountRight.SDK.Contracts.Version2.PagedCollection(Of Item)
        ' Single quotes are doubled so a code such as O'Neil stays inside the quoted filter
        ' literal, then the text is URL-encoded so it can travel in a query string.
        Dim strItems As String = strItemCode.Replace("'", "''")
        strItems = System.Web.HttpUtility.UrlEncode(strItems)
        Dim filter As String = "$filter=IsActive eq true and Number eq '" & strItems & "'"
        Return g_maMyob.GetInventoryItems(filter)
    End Function


    ''' <summary>
    ''' Does nothing when no order row was supplied, leaving the labels and grid empty.
    ''' </summary>
    Private Sub LoadData()
        Try
            If Not (m_drOrder Is Nothing) Then
                m_guidOrderID = m_drOrder.Item("ID")
                Dim strCustomerName As String = m_drOrder.Item("CustomerName") & ""
                m_guidCustomerID = m_drOrder.Item("CustomerID")
                m_dOrderDate = CDate(m_drOrder.Item("DateCreated"))

                lblCustomerName.Text = strCustomerName
                lblOrderDate.Text = m_dOrderDate.ToString("dd/MM/yyyy HH:mm:ss")
                m_dtOrderDetail = clsDbOrderDetails.GetOrderDetail(m_guidOrderID)

                gvOrders.DataSource = m_dtOrderDetail
                gvOrders.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText

                ' Identifier columns stay bound for the upload but are hidden from the user.
                gvOrders.DisplayLayout.Bands(0).Columns("ID").Hidden = True
                gvOrders.DisplayLayout.Bands(0).Columns("OrderID").Hidden = True
                gvOrders.DisplayLayout.Bands(0).Columns("OrderNumber").Hidden = True
                gvOrders.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
                lblTotalRecords.Text = "Total records: " & m_dtOrderDetail.Rows.Count.ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one invoice line per detail row, using the item's tax code, name and base selling
    ''' price rather than values from the order.
    ''' </summary>
    Private Sub UploadSaleOrder()
        Dim tran As SqlTransaction

        ' Header for a stock-shortage report that grows with each short item and is only thrown if
        ' the insert is rejected with error code 25002.
        Dim strNewLine As String = "Insufficient item quantity to complete transaction!!!" & vbCrLf & vbCrLf
        Dim strItemNumber As String = ""

        Try


            clsMyobHelper.ConnectToMyob(False)
            clsMyobHelper.OpenCompanyFile()
            Dim invoice = New ItemInvoice()
            Dim lines As List(Of ItemInvoiceLine) = New List(Of ItemInvoiceLine)()
            For Each drItem As DataRow In m_dtOrderDetail.Rows
                Dim line01 = New ItemInvoiceLine()

                Dim decQty As Decimal = clsMethods.ParseDecimal(drItem.Item("Qty"), -1)
                strItemNumber = drItem.Item("ItemNumber")
                Dim items As PagedCollection(Of Item) = GetItemList(strItemNumber)
                ' An unmatched item number stops the whole upload before anything is sent.
                If items.Items.Count = 0 Then
                    Throw New Exception("Item Number '" & strItemNumber & "' does not exist in Myob.")
                End If

                Dim myobItem As Item = items.Items(0)
                Dim itemLink = New ItemLink() With {.UID = myobItem.UID}
                Dim decQtyShouldProcess As Decimal = myobItem.QuantityOnHand
                ' For example, 5 ordered with 3 on hand appends "Qty Ordered: 5 - Qty OnHand: 3".
                ' The line is still added, so the shortage alone does not block the insert.
                If decQtyShouldProcess < decQty Then
                    strNewLine &= "- " & strItemNumber & " - "
                    strNewLine &= myobItem.Name & vbCrLf
                    strNewLine &= "   Qty Ordered: " & decQty
                    strNewLine &= " - Qty OnHand: " & decQtyShouldProcess
                    strNewLine &= vbCrLf
                End If

                line01.TaxCode = myobItem.SellingDetails.TaxCode
                line01.Item = itemLink
                line01.Description = myobItem.Name
                line01.ShipQuantity = decQty
                line01.UnitPrice = myobItem.SellingDetails.BaseSellingPrice
                lines.Add(line01)
            Next
            ' Invoice is open and tax-exclusive, dated with the order's creation date rather than
            ' the upload time.
            invoice.Status = SaleStatus.Open
            invoice.IsTaxInclusive = False
            Dim customer As New CustomerLink() With {.UID = m_guidCustomerID}
            invoice.Customer = customer
            invoice.Date = m_dOrderDate
            invoice.Lines = lines.ToArray()
            g_maMyob.InsertSaleItemInvoice(invoice)

        Catch ex As ApiValidationException
            ' Only the first validation error is examined to choose between the shortage report
            ' and the raw message.
            Dim er01 As ApiValidationException = ex
            Dim item As [Error] = er01.Errors(0)
            If item.ErrorCode = 25002 Then
                Throw New Exception(strNewLine)
            Else
                Throw New Exception(item.Message)
            End If
        Catch eAPIC As MYOB.AccountRight.SDK.ApiCommunicationException
            ' Surfaces the inner exception's message from a communication failure.
            Throw New Exception(eAPIC.InnerException.Message)
        Catch ee As Exception
            MessageBox.Show("Item #: " & strItemNumber & ". Error: " & ee.Message)
            Throw ee
        End Try

    End Sub

    ''' <summary>
    ''' The row is only stored here; it is read when Load runs.
    ''' </summary>
    Public Sub New(drOrder As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_drOrder = drOrder
    End Sub

    Private Sub frmSaleOrderDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Upload asks for confirmation first, while Cancel closes the dialog with a Cancel result.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "UploadSaleOrder"
                    If MessageBox.Show("Are you sure you want to upload this sale order?", "Upload Sale Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        m_frmWatingStatus = New frmWaitingStatus("Uploading Sale Order. Please wait...", bgwUploadOrder)
                        ' The flag is reset before the worker starts, and ShowDialog blocks here
                        ' until the completion handler closes the waiting form.
                        m_blnIsSuccess = False
                        bgwUploadOrder.RunWorkerAsync()
                        m_frmWatingStatus.ShowDialog()
                    End If
                Case "Cancel"
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub gvOrders_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gvOrders.InitializeLayout
        Try
            Dim Layout As UltraGridLayout = e.Layout
            With Layout.Bands(0)
                Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
                .Columns("ItemNumber").Header.Caption = "Item Number"
                .Columns("ItemName").Header.Caption = "Item Name"
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

#Region "Background Worker - Upload sale order"
    ''' <summary>
    ''' The order is flagged as uploaded only after UploadSaleOrder returns without throwing, so a
    ''' failed upload leaves it unmarked.
    ''' </summary>
    Private Sub bgwUploadOrder_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwUploadOrder.DoWork
        Try
            UploadSaleOrder()
            Dim parSQLParams As New List(Of SqlParameter)
            parSQLParams.Add(New SqlParameter("@IsUploaded", True))
            parSQLParams.Add(New SqlParameter("@DateUploaded", Date.Now()))
            clsDbOrders.Update(m_guidOrderID, parSQLParams.ToArray())
            m_blnIsSuccess = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try

    End Sub


    ''' <summary>
    ''' Copies the worker's reported percentage to the waiting form's progress bar.
    ''' </summary>
    Private Sub bgwUploadOrder_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwUploadOrder.ProgressChanged
        If Not m_frmWatingStatus Is Nothing Then
            m_frmWatingStatus.UltraProgressBar1.Value = e.ProgressPercentage
        End If
    End Sub

    ''' <summary>
    ''' Shows "Completed!" for about a second before the waiting form goes away, then closes this
    ''' form with OK only if the worker set the success flag.
    ''' </summary>
    Private Sub bgwUploadOrder_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwUploadOrder.RunWorkerCompleted
        If Not m_frmWatingStatus Is Nothing Then
            m_frmWatingStatus.UltraProgressBar1.Value = 100
            m_frmWatingStatus.lblStatus.Text = "Completed!"
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            m_frmWatingStatus.Dispose()
            m_frmWatingStatus.Close()
        End If
        If m_blnIsSuccess Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
#End Region
End Class
