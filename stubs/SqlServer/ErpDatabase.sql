-- ERP database (the database that g_strConnectionStringBrivoRix names), as far as the program uses it:
-- the tables of 001's clsDbSM* classes and the notification messages that 002's listener watches.
-- Belongs to the ERP stand-in; its library stand-in adds the tables it needs to this file.

CREATE TABLE [dbo].[Customer] (
    [CustomerID]             int IDENTITY(1,1) NOT NULL,
    [Name]                   nvarchar(100)  NOT NULL,
    [CustomerTypeID]         int            NULL,
    [UpdatedOn]              datetime       NULL,
    [UpdatedBy]              nvarchar(50)   NULL,
    [CreatedOn]              datetime       NULL DEFAULT (getdate()),
    [CreatedBy]              nvarchar(50)   NULL,
    [Version]                int            NULL,
    [System]                 tinyint        NULL,
    [ExternalReference]      nvarchar(100)  NULL,
    [CurrencyID]             int            NULL,
    [TaxCodeID]              int            NULL,
    [PaymentTermsID]         int            NULL,
    [EDIFileFormat]          int            NULL,
    [EDIReference]           nvarchar(100)  NULL,
    [EDIEMail]               nvarchar(255)  NULL,
    [EDISubjectHeaderSuffix] nvarchar(100)  NULL,
    CONSTRAINT [PK_Customer] PRIMARY KEY CLUSTERED ([CustomerID] ASC)
)
GO

CREATE TABLE [dbo].[Supplier] (
    [SupplierID]             int IDENTITY(1,1) NOT NULL,
    [Name]                   nvarchar(100)  NOT NULL,
    [SupplierTypeID]         int            NULL,
    [CurrencyID]             int            NULL,
    [ExternalReference]      nvarchar(100)  NULL,
    [TaxCodeID]              int            NULL,
    [CreatedBy]              nvarchar(50)   NULL,
    [CreatedOn]              datetime       NULL DEFAULT (getdate()),
    [UpdatedBy]              nvarchar(50)   NULL,
    [UpdatedOn]              datetime       NULL,
    [System]                 tinyint        NULL,
    [SystemKey]              tinyint        NULL,
    [Version]                int            NULL,
    [PaymentTermsID]         int            NULL,
    [IsMill]                 bit            NULL DEFAULT ((0)),
    [IsTransport]            bit            NULL DEFAULT ((0)),
    [EDIFileFormat]          int            NULL,
    [EDIReference]           nvarchar(100)  NULL,
    [EDIEMail]               nvarchar(255)  NULL,
    [EDISubjectHeaderSuffix] nvarchar(100)  NULL,
    [RollRefReference]       nvarchar(100)  NULL,
    [RollRefEDIEmail]        nvarchar(255)  NULL,
    [RollReferenceInterface] int            NULL,
    [POEDIReference]         nvarchar(100)  NULL,
    [POEDIEmail]             nvarchar(255)  NULL,
    [POEDIInterfaceOut]      int            NULL,
    [POEDIInterfaceIn]       int            NULL,
    [POEDIReferenceReturn]   nvarchar(100)  NULL,
    [POEDIEmailReturn]       nvarchar(255)  NULL,
    [FacilityID]             int            NULL,
    [IsEstimateSupplier]     bit            NULL DEFAULT ((0)),
    CONSTRAINT [PK_Supplier] PRIMARY KEY CLUSTERED ([SupplierID] ASC)
)
GO

CREATE TABLE [dbo].[SalesInvoice] (
    [SalesInvoiceID]           int IDENTITY(1,1) NOT NULL,
    [Name]                     nvarchar(100)  NULL,
    [Description]              nvarchar(255)  NULL,
    [SalesInvoiceTypeID]       int            NULL,
    [InvoiceDate]              datetime       NULL,
    [StatusID]                 int            NULL,
    [CustomerID]               int            NULL,
    [CustomerBillingAddressID] int            NULL,
    [CustomerReference]        nvarchar(100)  NULL,
    [OrderCategory]            int            NULL,
    [CurrencyID]               int            NULL,
    [ExchangeRateDate]         datetime       NULL,
    [ExchangeRate]             float          NULL,
    [PaymentTermsID]           int            NULL,
    [PaymentDueBy]             datetime       NULL,
    [TaxCodeID]                int            NULL,
    [ContractID]               int            NULL,
    [Notes]                    nvarchar(max)  NULL,
    [Exported]                 bit            NULL DEFAULT ((0)),
    [ExportedBy]               nvarchar(50)   NULL,
    [ExportedOn]               datetime       NULL,
    [CreatedBy]                nvarchar(50)   NULL,
    [CreatedOn]                datetime       NULL DEFAULT (getdate()),
    [UpdatedBy]                nvarchar(50)   NULL,
    [UpdatedOn]                datetime       NULL,
    [Version]                  int            NULL,
    [PaymentReceived]          bit            NULL DEFAULT ((0)),
    [PaymentReceivedBy]        nvarchar(50)   NULL,
    [PaymentReceivedOn]        datetime       NULL,
    CONSTRAINT [PK_SalesInvoice] PRIMARY KEY CLUSTERED ([SalesInvoiceID] ASC)
)
GO

CREATE TABLE [dbo].[SalesInvoiceItem] (
    [SalesInvoiceItemID]        int IDENTITY(1,1) NOT NULL,
    [SalesInvoiceID]            int            NOT NULL,
    [SalesOrderItemID]          int            NULL,
    [TransActionLineID]         int            NULL,
    [LineTypeID]                int            NULL,
    [Description]               nvarchar(max)  NULL,
    [ItemID]                    int            NULL,
    [Length]                    float          NULL,
    [Width]                     float          NULL,
    [Weight]                    float          NULL,
    [Area]                      float          NULL,
    [CustomerPartNumber]        nvarchar(100)  NULL,
    [DeliveryDate]              datetime       NULL,
    [ItemLocationID]            int            NULL,
    [CostCodeID]                int            NULL,
    [InvoicedQuantity]          float          NULL,
    [DeliveredInFull]           tinyint        NULL,
    [UnitID]                    int            NULL,
    [OriginalUnitPrice]         float          NULL,
    [UnitPrice]                 float          NULL,
    [DiscountPercent]           float          NULL,
    [OriginalDiscountValue]     float          NULL,
    [DiscountValue]             float          NULL,
    [TaxCodeID]                 int            NULL,
    [TaxPercent]                float          NULL,
    [OriginalTaxValue]          float          NULL,
    [TaxValue]                  float          NULL,
    [OriginalValue]             float          NULL,
    [Value]                     float          NULL,
    [Notes]                     nvarchar(max)  NULL,
    [LineNumber]                int            NULL,
    [ContractID]                int            NULL,
    [ContractInvoiceScheduleID] int            NULL,
    [ContractMarkPhaseLotID]    int            NULL,
    [MarkID]                    int            NULL,
    [QSAnalysisCategoryID]      int            NULL,
    CONSTRAINT [PK_SalesInvoiceItem] PRIMARY KEY CLUSTERED ([SalesInvoiceItemID] ASC)
)
GO

CREATE INDEX [IX_SalesInvoiceItem_SalesInvoiceID] ON [dbo].[SalesInvoiceItem] ([SalesInvoiceID])
GO

CREATE TABLE [dbo].[SystemNotificationMessage] (
    [MessageID]            int IDENTITY(1,1) NOT NULL,
    [SourceSystemObjectID] int            NULL,
    [SystemObjectKey]      int            NULL,
    [EventType]            int            NULL,
    [XML]                  xml            NULL,
    [Processed]            bit            NOT NULL DEFAULT ((0)),
    [Processing]           bit            NOT NULL DEFAULT ((0)),
    [Failed]               bit            NOT NULL DEFAULT ((0)),
    [ProcessedOn]          datetime       NULL,
    [ProcessedBy]          nvarchar(50)   NULL,
    [Notes]                nvarchar(max)  NULL,
    [CreatedOn]            datetime       NULL DEFAULT (getdate()),
    [CreatedBy]            nvarchar(50)   NULL,
    CONSTRAINT [PK_SystemNotificationMessage] PRIMARY KEY CLUSTERED ([MessageID] ASC)
)
GO
