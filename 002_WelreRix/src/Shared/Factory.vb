' Maps a system object name to a new integration wrapper from the Contact, ContractManagement,
' Customers, Estimating, Item, Production, Report, Suppliers and SystemSettings namespaces. Each
' call builds a fresh instance, so the wrapper's constructor reruns its relation and lookup setup
' every time. An unknown name yields Nothing rather than an exception, so callers must check the
' result before using it.
Imports ACELibrary
Imports WelreRix.Base

Namespace [Shared]
Public Class Factory

    ''' <summary>
    ''' Matching follows the project's Option Compare setting. Under the default Binary setting,
    ''' "employee" returns Nothing while "Employee" builds an Employee wrapper.
    ''' </summary>
    Public Shared Function Create(ByVal systemObject As String) As BaseIntegrationObject

        Dim obj As BaseIntegrationObject

        Select Case systemObject

#Region " Contact "
            Case "Contact"
                obj = New WelreRix.Contact.Contact
#End Region

#Region " ContractManagement "
            Case "Contract"
                obj = New WelreRix.ContractManagement.Contract
            Case "ContractDetailedListing"
                obj = New WelreRix.ContractManagement.ContractDetailedListing
            Case "ContractItem"
                obj = New WelreRix.ContractManagement.ContractItem
            Case "ContractMark"
                obj = New WelreRix.ContractManagement.ContractMark
            Case "ContractMarkItem"
                obj = New WelreRix.ContractManagement.ContractMarkItem
            Case "Project"
                obj = New WelreRix.ContractManagement.Project
#End Region

#Region " Customer "
            ' The Customer and Supplier keys map into the plural Customers and Suppliers
            ' namespaces.
            Case "Customer"
                obj = New WelreRix.Customers.Customer
            Case "SalesInvoice"
                obj = New WelreRix.Customers.SalesInvoice
            Case "SalesInvoiceItem"
                obj = New WelreRix.Customers.SalesInvoiceItem
            Case "SalesOrder"
                obj = New WelreRix.Customers.SalesOrder
            Case "SalesOrderItem"
                obj = New WelreRix.Customers.SalesOrderItem
#End Region

#Region " Estimating "
            Case "Enquiry"
                obj = New WelreRix.Estimating.Enquiry
#End Region

#Region " Item "
            Case "Grade"
                obj = New WelreRix.Item.Grade
            Case "Inventory"
                obj = New WelreRix.Item.Inventory
            Case "Item"
                obj = New WelreRix.Item.Item
            ' The key InventoryTransactions builds ItemInventoryTransaction, so the key passed
            ' here differs from the class name.
            Case "InventoryTransactions"
                obj = New WelreRix.Item.ItemInventoryTransaction
            Case "ItemLocation"
                obj = New WelreRix.Item.ItemLocation
            Case "Region"
                obj = New WelreRix.Item.Region
            Case "SectionType"
                obj = New WelreRix.Item.SectionType
#End Region

#Region " Production "
            Case "Employee"
                obj = New WelreRix.Production.Employee
            ' This wrapper throws on its single-key GetByID, Insert, Update and Delete; callers
            ' must use its overloads that take a start date.
            Case "EmployeeTimesheet"
                obj = New WelreRix.Production.EmployeeTimesheet
            ' ProductionLotting builds the Lotting class, whose inherited Insert, Update(String)
            ' and Delete throw.
            Case "ProductionLotting"
                obj = New WelreRix.Production.Lotting
            Case "ProductionProcess"
                obj = New WelreRix.Production.ProductionProcess
            ' This wrapper's Delete loads the record by ID before deleting it.
            Case "ProductionProposedMovement"
                obj = New WelreRix.Production.ProductionProposedMovement
            Case "ProductionStage"
                obj = New WelreRix.Production.ProductionStage
            Case "ProductionWorkOrder"
                obj = New WelreRix.Production.ProductionWorkOrder
            ' The key spells "station" in lower case while the class is ProductionWorkStation;
            ' callers must pass the key exactly as written here.
            Case "ProductionWorkstation"
                obj = New WelreRix.Production.ProductionWorkStation
#End Region

#Region " Report "
            Case "Report"
                obj = New WelreRix.Report.Report
#End Region

#Region " Supplier "
            Case "PaymentTerms"
                obj = New WelreRix.Suppliers.PaymentTerms
            Case "PurchaseOrder"
                obj = New WelreRix.Suppliers.PurchaseOrder
            Case "PurchaseOrderItem"
                obj = New WelreRix.Suppliers.PurchaseOrderItem
            Case "PurchaseOrderReceipt"
                obj = New WelreRix.Suppliers.PurchaseOrderReceipt
            Case "Supplier"
                obj = New WelreRix.Suppliers.Supplier
#End Region

#Region " System.Settings "
            Case "CostCentre"
                obj = New WelreRix.SystemSettings.CostCentre
            Case "CostCode"
                obj = New WelreRix.SystemSettings.CostCode
            Case "Currency"
                obj = New WelreRix.SystemSettings.Currency
            Case "CurrencyConversion"
                obj = New WelreRix.SystemSettings.CurrencyConversion
            Case "Facility"
                obj = New WelreRix.SystemSettings.Facility
            ' The key is spelt LookUp, with a capital U, while the class built is Lookup.
            Case "LookUp"
                obj = New WelreRix.SystemSettings.Lookup
            Case "TaxCode"
                obj = New WelreRix.SystemSettings.TaxCode
#End Region

            ' Any name not listed, including Nothing, ends up here, and Nothing is returned.
            Case Else
                obj = Nothing

        End Select

        Return obj


    End Function


End Class
End Namespace
