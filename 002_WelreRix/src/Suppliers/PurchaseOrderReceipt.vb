' Prepares goods receipts against purchase orders and searches for receivable items, returning XML
' in each case. FillFromPurchaseOrder reads the order to find its supplier and builds a receipt
' DataSet from the schema in XSDSchemaFileName. It then adds one header row and merges in item
' rows prefilled by the receipt business object. ReceivableItemsSearch passes its filters to a new
' library receipt item object.
Imports WelreRix.Base


Namespace Suppliers

    Public Class PurchaseOrderReceipt
        Inherits WelreRix.Base.BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.New()
            Me.BusinessObjectType = GetType(ACELibrary.Suppliers.PurchaseOrderReceipt)
            Me.LookupColumns.Add(New LookupColumn("SUPPLIER", "//PurchaseOrderReceiptObject/PurchaseOrderReceipt/SupplierID"))
            Me.LookupColumns.Add(New LookupColumn("DELIVERTOLOCATION", "//PurchaseOrderReceiptObject/PurchaseOrderReceiptItem/ItemLocationID"))
            Me.LookupColumns.Add(New LookupColumn("ITEMCLASSIFICATION", "//PurchaseOrderReceiptObject/PurchaseOrderReceiptItem/ItemClassificationID"))
            Me.LookupColumns.Add(New LookupColumn("COSTCODE", "//PurchaseOrderReceiptObject/PurchaseOrderReceiptItem/CostCodeID"))
            Me.LookupColumns.Add(New LookupColumn("PRICEUNIT", "//PurchaseOrderReceiptObject/PurchaseOrderReceiptItem/UnitID"))
        End Sub

#End Region

#Region " Public Methods & Properties "


        ''' <summary>
        ''' The receipt is only built, not saved here: a draft header with TransactionID 0, the
        ''' current time, Complete 0 and an empty external reference, plus prefilled items.
        ''' </summary>
        Public Function FillFromPurchaseOrder(ByVal PurchaseOrderID As Integer) As System.Xml.XmlDocument
            Dim PurchaseOrderDS As DataSet
            Dim ReturnDS As DataSet
            Dim xmlDocument As System.Xml.XmlDocument
            Dim row As DataRow
            Dim supplierID As Integer = 0


            PurchaseOrderDS = New ACELibrary.Suppliers.PurchaseOrder(WelreRix.Base.Connection.BrivoRixUserName, WelreRix.Base.Connection.ConnectionString).GetByID(PurchaseOrderID, False, "")

            ' If the order returns no rows, the supplier stays 0, yet the header is still added
            ' and item prefill still runs for the same PurchaseOrderID.
            If PurchaseOrderDS.Tables(0).Rows.Count > 0 Then
                supplierID = CType(PurchaseOrderDS.Tables(0).Rows(0).Item("SupplierID"), Integer)
            End If

            xmlDocument = New System.Xml.XmlDocument
            ReturnDS = New DataSet
            ' Reading the schema first creates the PurchaseOrderReceipt and
            ' PurchaseOrderReceiptItem tables with their columns, so NewRow and Merge below have a
            ' defined structure to fill.
            ReturnDS.ReadXmlSchema(XSDSchemaFileName)

            row = ReturnDS.Tables("PurchaseOrderReceipt").NewRow
            row.Item("TransactionID") = 0
            row.Item("Date") = Date.Now
            row.Item("SupplierID") = supplierID
            row.Item("Complete") = 0
            row.Item("ExternalReference") = String.Empty

            ReturnDS.Tables("PurchaseOrderReceipt").Rows.Add(row)
            ' Only the first table of the prefill result is merged; its rows join the item table
            ' by matching column names.
            ReturnDS.Tables("PurchaseOrderReceiptItem").Merge(DirectCast(mBusinessObject, ACELibrary.Suppliers.PurchaseOrderReceipt).PrefillReceipt(PurchaseOrderID, 0).Tables(0))


            xmlDocument.LoadXml(ReturnDS.GetXml)
            Return xmlDocument
        End Function

        ''' <summary>
        ''' The filters pass through in the same order, with 0 and Nothing appended as the last two
        ''' arguments of SearchReceiptitems.
        ''' </summary>
        Public Function ReceivableItemsSearch(ByVal Rows As Integer, ByVal SupplierID As Integer, ByVal PurchaseOrderName As String, ByVal PurchasdeOrderID As Integer, ByVal ItemID As Integer, ByVal PurchaseOrderDescription As String, ByVal SupplierReference As String, ByVal FromDate As Date, ByVal ToDate As Date, ByVal ItemName As String, ByVal ItemDescription As String, ByVal SectionTypeID As Integer, ByVal SectionSize As String) As System.Xml.XmlDocument

            Dim receiptItem As ACELibrary.Suppliers.PurchaseOrderReceiptItem
            Dim ds As DataSet
            Dim xmlDocument As System.Xml.XmlDocument


            receiptItem = New ACELibrary.Suppliers.PurchaseOrderReceiptItem(WelreRix.Base.Connection.BrivoRixUserName, WelreRix.Base.Connection.ConnectionString)
            xmlDocument = New System.Xml.XmlDocument


            ds = receiptItem.SearchReceiptitems(Rows, SupplierID, PurchaseOrderName, PurchasdeOrderID, ItemID, PurchaseOrderDescription, SupplierReference, FromDate, ToDate, ItemName, ItemDescription, SectionTypeID, SectionSize, 0, Nothing)
            xmlDocument.LoadXml(ds.GetXml)
            Return xmlDocument

        End Function

#End Region

    End Class

End Namespace
