''' <summary>
''' MyOBAdv Sale Orders: the sales orders in MYOB Advanced.
''' </summary>
Public Class frmMyOBAdvSaleOrder
    Inherits frmMyOBAdvOrders

    Public Sub New()
        MyBase.New(New MyOBElsaNo.SaleOrder(), {"OrderType", "OrderNbr", "Date", "CustomerID", "Description", "OrderTotal", "Status"})
        Me.Name = "frmMyOBAdvSaleOrder"
        Me.Text = "MyOBAdv Sale Orders"
    End Sub
End Class
