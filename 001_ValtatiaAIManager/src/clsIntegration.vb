''' <summary>
''' The values stored in the DataSyncs table: which interface a row belongs to, what happened to
''' the object and what kind of object it is.
''' </summary>
Public Class clsIntegration

    Public Enum AppInterface
        BrivoRixToNetSuite = 1
    End Enum

    ''' <summary>
    ''' The same numbers as WelreRix's NotificationEventType, whose value is stored as it comes.
    ''' </summary>
    Public Enum ObjectEventType
        Insert = WelreRix.Integration.NotificationEventType.Insert
        Update = WelreRix.Integration.NotificationEventType.Update
        Delete = WelreRix.Integration.NotificationEventType.Delete
    End Enum

    Public Enum ObjectDataType
        SalesInvoice = 1
        PurchaseOrder = 2
        PurchaseOrderReceipt = 3
    End Enum

End Class
