' Configures the purchase order integration object. It binds to the library PurchaseOrder type,
' links each PurchaseOrder row to its PurchaseOrderItem rows by PurchaseOrderID, and registers
' lookups by XPath for header and item fields. The constructor is the only member here; all other
' behaviour comes from the base class.
Imports WelreRix.Base
Imports WelreRix.Base.BaseIntegrationObject


Namespace Suppliers

    Public Class PurchaseOrder
        Inherits WelreRix.Base.BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.New()
            Me.BusinessObjectType = GetType(ACELibrary.Suppliers.PurchaseOrder)
            Dim tmpRelation As Relation


            tmpRelation = New Relation("PurchaseOrder")
            tmpRelation.ParentColumns.Add(New RelationColumn("PurchaseOrder", "PurchaseOrderID"))
            tmpRelation.ChildColumns.Add(New RelationColumn("PurchaseOrderItem", "PurchaseOrderID"))

            Me.Relations.Add(tmpRelation)
            ' Header lookups point at the PurchaseOrder node under the PurchaseOrderObject root.
            Me.LookupColumns.Add(New LookupColumn("TAXCODE", "//PurchaseOrderObject/PurchaseOrder/TaxCodeID"))
            Me.LookupColumns.Add(New LookupColumn("PAYMENTTERMS", "//PurchaseOrderObject/PurchaseOrder/PaymentTermsID"))
            Me.LookupColumns.Add(New LookupColumn("DELIVERTOLOCATION", "//PurchaseOrderObject/PurchaseOrder/ItemLocationID"))
            Me.LookupColumns.Add(New LookupColumn("PURCHASEORDERSTATUS", "//PurchaseOrderObject/PurchaseOrder/StatusID"))
            Me.LookupColumns.Add(New LookupColumn("CURRENCY", "//PurchaseOrderObject/PurchaseOrder/CurrencyID"))

            ' Item lookups reuse names from the header, so DELIVERTOLOCATION and TAXCODE each
            ' appear twice with different paths.
            Me.LookupColumns.Add(New LookupColumn("DELIVERTOLOCATION", "//PurchaseOrderObject/PurchaseOrderItem/ItemLocationID"))
            Me.LookupColumns.Add(New LookupColumn("COSTCODE", "//PurchaseOrderObject/PurchaseOrderItem/CostCodeID"))
            Me.LookupColumns.Add(New LookupColumn("PRICEUNIT", "//PurchaseOrderObject/PurchaseOrderItem/UnitID"))
            Me.LookupColumns.Add(New LookupColumn("TAXCODE", "//PurchaseOrderbject/PurchaseOrderItem/TaxCodeID"))
        End Sub

#End Region

    End Class

End Namespace
