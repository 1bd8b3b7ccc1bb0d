' Configures the supplier integration object. It binds to the library Supplier type and relates
' each Supplier to its Address rows by matching SupplierID against the address SourceKey. It also
' registers lookups for tax code, payment terms, currency and EDI file format.
Imports WelreRix.Base
Imports WelreRix.Base.BaseIntegrationObject


Namespace Suppliers

    Public Class Supplier
        Inherits WelreRix.Base.BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.New()
            Me.BusinessObjectType = GetType(ACELibrary.Suppliers.Supplier)
            Dim tmpRelation As Relation

            tmpRelation = New Relation("Supplier")
            tmpRelation.ParentColumns.Add(New RelationColumn("Supplier", "SupplierID"))
            ' Address rows carry the owning supplier's ID in SourceKey instead of a SupplierID
            ' column.
            tmpRelation.ChildColumns.Add(New RelationColumn("Address", "SourceKey"))

            Me.Relations.Add(tmpRelation)
            Me.LookupColumns.Add(New LookupColumn("TAXCODE", "//SupplierObject/Supplier/TaxCodeID"))
            Me.LookupColumns.Add(New LookupColumn("PAYMENTTERMS", "//SupplierObject/Supplier/PaymentTermsID"))
            Me.LookupColumns.Add(New LookupColumn("CURRENCY", "//SupplierObject/Supplier/CurrencyID"))
            Me.LookupColumns.Add(New LookupColumn("EDIFILEFORMAT", "//SupplierObject/Supplier/EDIFileFormat"))

        End Sub

#End Region

    End Class

End Namespace
