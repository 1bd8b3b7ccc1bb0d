''' <summary>
''' MyOBAdv Production Orders: the production orders in MYOB Advanced.
''' </summary>
Public Class frmMyOBAdvProdOrder
    Inherits frmMyOBAdvOrders

    Public Sub New()
        MyBase.New(New MyOBElsaNo.ProductionOrder(), {"OrderType", "ProductionNbr", "InventoryID", "OrderDescription", "Warehouse", "QtytoProduce", "QtyComplete", "StartDate", "EndDate", "Status"})
        Me.Name = "frmMyOBAdvProdOrder"
        Me.Text = "MyOBAdv Production Orders"
    End Sub
End Class
