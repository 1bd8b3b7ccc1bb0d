' Configures the integration object for customers: the constructor binds it to ACELibrary's
' Customer type, registers one relation from Customer.CustomerID to Address.SourceKey, and adds
' four lookup columns, each pairing a lookup name with an XPath under //CustomerObject/Customer.
Namespace Customers
Public Class Customer

    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Customers.Customer)

        ' Relations
        Dim relation As New Base.BaseIntegrationObject.Relation("CustomerAddress")
        relation.ParentColumns.Add(New Base.BaseIntegrationObject.RelationColumn("Customer", "CustomerID"))
        ' The child side matches on Address.SourceKey rather than an ID column, so addresses are
        ' tied to a customer through that key.
        relation.ChildColumns.Add(New Base.BaseIntegrationObject.RelationColumn("Address", "SourceKey"))
        Me.Relations.Add(relation)

        ' Lookups
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("EDIFILEFORMAT", "//CustomerObject/Customer/EDIFileFormat"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("TAXCODE", "//CustomerObject/Customer/TaxCodeID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("PAYMENTTERMS", "//CustomerObject/Customer/PaymentTermsID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("CURRENCY", "//CustomerObject/Customer/CurrencyID"))

    End Sub

End Class
End Namespace
