' Holds two public enums of fixed numeric codes: SystemObject, one explicit number per kind of
' business object, and NotificationEventType for insert, update and delete events.
Option Explicit On
Option Strict On

Public Class Integration

    ''' <summary>
    ''' Defines the Numeric Constants for all System Objects
    ''' </summary>
    Public Enum SystemObject

        ''' <summary>
        ''' Every value is assigned explicitly and the sequence has gaps, so reordering members is
        ''' harmless but changing a number changes what callers compare or store; give each new
        ''' member its own explicit value.
        ''' </summary>
        Report = 2
        Supplier = 5
        Enquiry = 8
        Customer = 9
        Item = 10
        Grade = 11
        CostCentre = 12
        CostCode = 13
        LookUp = 16
        SystemOptions = 26
        SectionType = 29
        PurchaseOrder = 37
        Region = 38
        Project = 40
        Contract = 41
        Contact = 43
        ContractDetailedListing = 45
        ItemLocation = 46
        Currency = 48
        CurrencyConversion = 49
        TaxCode = 51
        PurchaseOrderReceipt = 53
        Inventory = 54
        InventoryTransactions = 58
        ProductionLotting = 78
        ProductionNestingOrdering = 79
        PaymentTerms = 83
        ProductionWorkstation = 85
        ProductionStage = 86
        ProductionProcess = 87
        ProductionWorkOrder = 88
        Employee = 90
        EmployeeTimesheet = 94
        ProductionProposedMovement = 99
        SalesOrder = 117
        SalesInvoice = 121
        PurchaseOrderItem = 122
        SalesOrderItem = 123
        ContractMarkItem = 124
        SalesInvoiceItem = 134
        ContractMark = 148
        ContractItem = 149
        ProductionMovement = 150
        Facility = 151
    End Enum

    ''' <summary>
    ''' Defines the Numeric Constants for all Notification Event Types
    ''' </summary>
    Public Enum NotificationEventType
        ''' <summary>
        ''' Numbered from 1, so an uninitialised variable of this type, which holds 0, matches no
        ''' named member.
        ''' </summary>
        Insert = 1
        Update = 2
        Delete = 3
    End Enum

End Class
