' Configures the sales-invoice integration object: it binds to ACELibrary's SalesInvoice type and
' registers five lookup columns, each a lookup name paired with an XPath under
' //SalesInvoiceObject/SalesInvoice, and adds no relations.
Namespace Customers
Public Class SalesInvoice

    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Customers.SalesInvoice)

        ' Lookups
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("SITYPE", "//SalesInvoiceObject/SalesInvoice/SalesInvoiceTypeID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("SISTATUS", "//SalesInvoiceObject/SalesInvoice/StatusID"))
        ' SOCATEGORY reads the invoice's OrderCategory node, unlike the SI-prefixed lookups above
        ' it.
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("SOCATEGORY", "//SalesInvoiceObject/SalesInvoice/OrderCategory"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("TAXCODE", "//SalesInvoiceObject/SalesInvoice/TaxCodeID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("CURRENCY", "//SalesInvoiceObject/SalesInvoice/CurrencyID"))

    End Sub

End Class
End Namespace
