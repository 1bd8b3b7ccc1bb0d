-- ERP database tables of the ACELibrary stand-in (stubs/ACELibrary), in T-SQL as a SQL Server administrator
-- would run it. Load it after the sql stand-in's ERP schema (Customer, Supplier, SalesInvoice,
-- SalesInvoiceItem, SystemNotificationMessage), which this file does not repeat.

CREATE TABLE [dbo].[Contact] (
    [ContactID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [FirstName] nvarchar(255) NULL,
    [Surname] nvarchar(255) NULL,
    [CompanyID] int NULL,
    [CompanyTypeID] int NULL,
    [DocumentTransmittalReasonID] int NULL,
    [Email] nvarchar(255) NULL,
    [Phone] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Contract] (
    [ContractID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Description] nvarchar(255) NULL,
    [EnquiryID] int NULL,
    [PhaseSource] int NULL,
    [StatusID] int NULL,
    [Status] nvarchar(255) NULL,
    [ProjectID] int NULL,
    [CustomerID] int NULL,
    [DefaultGradeID] int NULL,
    [LocationID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ContractPhase] (
    [ContractPhaseID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractID] int NULL,
    [Name] nvarchar(255) NULL
);

CREATE TABLE [dbo].[ContractInvoiceSchedule] (
    [ContractInvoiceScheduleID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractID] int NULL,
    [InvoiceDate] datetime NULL,
    [Amount] float NULL
);

CREATE TABLE [dbo].[ContractListing] (
    [ContractListingID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractID] int NULL,
    [Name] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ContractItem] (
    [ContractItemID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractID] int NULL,
    [Name] nvarchar(255) NULL,
    [Description] nvarchar(255) NULL,
    [Quantity] float NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ContractMark] (
    [ContractMarkID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractListingID] int NULL,
    [ContractDrawingID] int NULL,
    [ContractPhaseID] int NULL,
    [Name] nvarchar(255) NULL,
    [Quantity] float NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ContractMarkItem] (
    [ContractMarkItemID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractMarkID] int NULL,
    [Name] nvarchar(255) NULL,
    [Quantity] float NULL,
    [TrackingGuid] uniqueidentifier NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Project] (
    [ProjectID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Description] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[CustomerAddress] (
    [AddressID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SourceKey] int NULL,
    [Line1] nvarchar(255) NULL,
    [Line2] nvarchar(255) NULL,
    [Line3] nvarchar(255) NULL,
    [Line4] nvarchar(255) NULL,
    [Postcode] nvarchar(255) NULL,
    [Country] nvarchar(255) NULL
);

CREATE TABLE [dbo].[SalesOrder] (
    [SalesOrderID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CustomerID] int NULL,
    [StatusID] int NULL,
    [OrderDate] datetime NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[SalesOrderItem] (
    [SalesOrderItemID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SalesOrderID] int NULL,
    [ItemID] int NULL,
    [Description] nvarchar(255) NULL,
    [Quantity] float NULL,
    [UnitPrice] float NULL,
    [Value] float NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Enquiry] (
    [EnquiryID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [EnquiryStatusID] int NULL,
    [CustomerID] int NULL,
    [EnquiryCategoryID] int NULL,
    [AsQuoteID] int NULL,
    [DesignTypeID] int NULL,
    [DesignerID] int NULL,
    [ArchitectID] int NULL,
    [EngineerID] int NULL,
    [QuantitySurveyorID] int NULL,
    [StatusID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[EstimateEnquiry] (
    [EstimateEnquiryID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [EnquiryID] int NULL,
    [Name] nvarchar(255) NULL,
    [Value] float NULL
);

CREATE TABLE [dbo].[Grade] (
    [GradeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [RegionID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[GradeCrossReference] (
    [GradeCrossReferenceID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [GradeID] int NULL,
    [Name] nvarchar(255) NULL
);

CREATE TABLE [dbo].[Inventory] (
    [InventoryID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ItemID] int NULL,
    [ItemLocationID] int NULL,
    [ItemClassificationID] int NULL,
    [UnitID] int NULL,
    [Quantity] float NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Item] (
    [ItemID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Description] nvarchar(255) NULL,
    [ItemTypeID] int NULL,
    [SectionTypeID] int NULL,
    [GradeID] int NULL,
    [UnitID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ItemTransaction] (
    [TransactionID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [ItemTransactionTypeID] int NULL,
    [ItemLocationID] int NULL,
    [ShippingAgent] int NULL,
    [ItemClassificationID] int NULL,
    [TransactionDate] datetime NULL,
    [ContractID] int NULL,
    [WorkOrderID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ItemTransactionLine] (
    [TransactionLineID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [TransactionID] int NULL,
    [ItemID] int NULL,
    [ItemTransactionTypeID] int NULL,
    [ItemLocationID] int NULL,
    [ItemClassificationID] int NULL,
    [CostCodeID] int NULL,
    [UnitID] int NULL,
    [SupplierID] int NULL,
    [Quantity] float NULL
);

CREATE TABLE [dbo].[ItemLocation] (
    [ItemLocationID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [ItemLocationTypeID] int NULL,
    [IsContractSite] bit NOT NULL DEFAULT 0,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ItemLocationAddress] (
    [AddressID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SourceKey] int NULL,
    [Line1] nvarchar(255) NULL,
    [Line2] nvarchar(255) NULL,
    [Line3] nvarchar(255) NULL,
    [Line4] nvarchar(255) NULL,
    [Postcode] nvarchar(255) NULL,
    [Country] nvarchar(255) NULL
);

CREATE TABLE [dbo].[Region] (
    [RegionID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[SectionType] (
    [SectionTypeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [TaxCodeID] int NULL,
    [NestingAndOrderingTypeID] int NULL,
    [SectionRollTypeID] int NULL,
    [WeightCalcTypeID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[SectionTypeGrade] (
    [SectionTypeGradeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SectionTypeID] int NULL,
    [GradeID] int NULL
);

CREATE TABLE [dbo].[Employee] (
    [EmployeeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CostCodeID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[EmployeeHourlyRate] (
    [EmployeeHourlyRateID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [EmployeeID] int NULL,
    [EffectiveDate] datetime NULL,
    [Rate] float NULL
);

CREATE TABLE [dbo].[EmployeeTimesheet] (
    [EmployeeTimesheetID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [EmployeeID] int NULL,
    [WorkDate] datetime NULL,
    [Hours] float NULL,
    [CostCodeID] int NULL,
    [Notes] nvarchar(255) NULL
);

CREATE TABLE [dbo].[ProductionLotting] (
    [ProductionLottingID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [ContractID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ProductionProcess] (
    [ProductionProcessID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ProductionProposedMovement] (
    [ProductionProposedMovementID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [FromItemLocationID] int NULL,
    [ToItemLocationID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ProductionStage] (
    [ProductionStageID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ProductionWorkOrder] (
    [ProductionWorkOrderID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [StatusID] int NULL,
    [WorkOrderTypeID] int NULL,
    [ItemLocationID] int NULL,
    [DisplayTimeUnitID] int NULL,
    [ProductionWorkStationID] int NULL,
    [ProductionProcessID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ProductionWorkOrderProcess] (
    [ProductionWorkOrderProcessID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ProductionWorkOrderID] int NULL,
    [ProductionProcessID] int NULL,
    [Sequence] int NULL
);

CREATE TABLE [dbo].[ProductionWorkStation] (
    [ProductionWorkStationID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [FacilityID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Report] (
    [ReportID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [SystemModuleID] int NULL,
    [ReportGroupID] int NULL,
    [ReportType] int NULL,
    [ReportSQL] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[ReportParameter] (
    [ReportParameterID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ReportID] int NULL,
    [Name] nvarchar(255) NULL,
    [ControlType] int NULL,
    [LookupType] int NULL
);

CREATE TABLE [dbo].[PaymentTerms] (
    [PaymentTermsID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Days] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[PurchaseOrder] (
    [PurchaseOrderID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Description] nvarchar(255) NULL,
    [SupplierID] int NULL,
    [SupplierReference] nvarchar(255) NULL,
    [OrderDate] datetime NULL,
    [TaxCodeID] int NULL,
    [PaymentTermsID] int NULL,
    [ItemLocationID] int NULL,
    [StatusID] int NULL,
    [CurrencyID] int NULL,
    [ExternalReference] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[PurchaseOrderItem] (
    [PurchaseOrderItemID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [PurchaseOrderID] int NULL,
    [ItemID] int NULL,
    [Description] nvarchar(255) NULL,
    [ItemLocationID] int NULL,
    [CostCodeID] int NULL,
    [UnitID] int NULL,
    [TaxCodeID] int NULL,
    [OrderQuantity] float NULL,
    [ReceivedQuantity] float NULL,
    [ReceivedinFull] tinyint NOT NULL DEFAULT 0,
    [UnitPrice] float NULL,
    [Value] float NULL,
    [TaxValue] float NULL,
    [TotalValueIncTaxSystem] float NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[PurchaseOrderReceipt] (
    [TransactionID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Description] nvarchar(255) NULL,
    [Date] datetime NULL,
    [SupplierID] int NULL,
    [Complete] tinyint NOT NULL DEFAULT 0,
    [ExternalReference] nvarchar(255) NULL,
    [ItemLocationID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[PurchaseOrderReceiptItem] (
    [TransActionLineID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [TransactionID] int NULL,
    [PurchaseOrderItemID] int NULL,
    [PurchaseOrderID] int NULL,
    [ItemID] int NULL,
    [Description] nvarchar(255) NULL,
    [ItemLocationID] int NULL,
    [ItemClassificationID] int NULL,
    [CostCodeID] int NULL,
    [UnitID] int NULL,
    [UnitPrice] float NULL,
    [Quantity] float NULL,
    [Value] float NULL
);

CREATE TABLE [dbo].[SupplierAddress] (
    [AddressID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SourceKey] int NULL,
    [Line1] nvarchar(255) NULL,
    [Line2] nvarchar(255) NULL,
    [Line3] nvarchar(255) NULL,
    [Line4] nvarchar(255) NULL,
    [Postcode] nvarchar(255) NULL,
    [Country] nvarchar(255) NULL
);

CREATE TABLE [dbo].[CostCentre] (
    [CostCentreID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[CostCode] (
    [CostCodeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CostCentreID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Currency] (
    [CurrencyID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [Symbol] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[CurrencyConversion] (
    [CurrencyConversionID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [FromCurrencyID] int NULL,
    [ToCurrencyID] int NULL,
    [Rate] float NULL,
    [EffectiveDate] datetime NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Facility] (
    [FacilityID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[Lookup] (
    [LookupID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [LookupName] nvarchar(255) NULL,
    [LookupKey] int NULL,
    [Name] nvarchar(255) NULL
);

CREATE TABLE [dbo].[TaxCode] (
    [TaxCodeID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [TaxPercent] float NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[PlanningCalendar] (
    [PlanningCalendarID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] nvarchar(255) NULL,
    [FacilityID] int NULL,
    [EmployeeID] int NULL,
    [ProductionWorkStationID] int NULL,
    [CreatedBy] nvarchar(255) NULL,
    [CreatedOn] datetime NULL,
    [UpdatedBy] nvarchar(255) NULL,
    [UpdatedOn] datetime NULL,
    [Version] int NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[PlanningWorkWeek] (
    [PlanningWorkWeekID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [PlanningCalendarID] int NULL,
    [DayOfWeek] int NULL,
    [Hours] float NULL
);

CREATE TABLE [dbo].[PlanningCalendarBase] (
    [PlanningCalendarBaseID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [PlanningCalendarID] int NULL,
    [BaseCalendarID] int NULL
);

CREATE TABLE [dbo].[PlanningException] (
    [PlanningExceptionID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [PlanningCalendarID] int NULL,
    [ExceptionDate] datetime NULL,
    [Hours] float NULL
);

CREATE TABLE [dbo].[ContractDrawing] (
    [ContractDrawingID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ContractListingID] int NULL,
    [Name] nvarchar(255) NULL
);

CREATE TABLE [dbo].[SystemNotificationSettings] (
    [SystemNotificationSettingsID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SystemObjectID] int NULL,
    [EventType] int NULL,
    [Enabled] bit NOT NULL DEFAULT 0
);

CREATE TABLE [dbo].[UserField] (
    [UserFieldID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SystemObjectID] int NULL,
    [Name] nvarchar(255) NULL,
    [DataType] nvarchar(255) NULL
);

CREATE TABLE [dbo].[UserFieldData] (
    [UserFieldDataID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [UserFieldID] int NULL,
    [SystemObjectID] int NULL,
    [BusinessObjectID] int NULL,
    [Value] nvarchar(255) NULL
);
