-- Interface database of Valtatia AI Manager (the database that g_strConnectionString names).
-- Run it on an empty database (for example one created with CREATE DATABASE [ValtatiaInterface]).
-- Columns and types follow the data classes clsDb* and their typed tables.

CREATE TABLE [dbo].[ConfigOptions] (
    [ConfigKey]         nvarchar(100)  NOT NULL,
    [ConfigValue]       nvarchar(max)  NULL,
    [ConfigDescription] nvarchar(255)  NULL,
    CONSTRAINT [PK_ConfigOptions] PRIMARY KEY CLUSTERED ([ConfigKey] ASC)
)
GO

CREATE TABLE [dbo].[Customers] (
    [ID]             uniqueidentifier NOT NULL,
    [CustomerNumber] nvarchar(50)     NULL,
    [CompanyName]    nvarchar(255)    NULL,
    [FirstName]      nvarchar(100)    NULL,
    [LastName]       nvarchar(100)    NULL,
    [IsIndividual]   bit              NOT NULL DEFAULT ((0)),
    [Address]        nvarchar(255)    NULL,
    [Suburb]         nvarchar(100)    NULL,
    [State]          nvarchar(50)     NULL,
    [PostCode]       nvarchar(20)     NULL,
    [Country]        nvarchar(100)    NULL,
    CONSTRAINT [PK_Customers] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[Items] (
    [ID]            uniqueidentifier NOT NULL,
    [ItemNumber]    nvarchar(50)     NULL,
    [ItemName]      nvarchar(255)    NULL,
    [Description]   nvarchar(max)    NULL,
    [QtyOnHand]     decimal(18,4)    NULL,
    [SellPrice]     decimal(18,4)    NULL,
    [IsInventoried] bit              NOT NULL DEFAULT ((0)),
    CONSTRAINT [PK_Items] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[Orders] (
    [ID]             uniqueidentifier NOT NULL,
    [CustomerID]     uniqueidentifier NULL,
    [OrderNumber]    nvarchar(50)     NULL,
    [CustomerNumber] nvarchar(50)     NULL,
    [CustomerName]   nvarchar(255)    NULL,
    [Reference]      nvarchar(255)    NULL,
    [Comment]        nvarchar(max)    NULL,
    [IsUploaded]     bit              NOT NULL DEFAULT ((0)),
    [DateCreated]    datetime         NULL DEFAULT (getdate()),
    [DateUploaded]   datetime         NULL,
    CONSTRAINT [PK_Orders] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[OrderDetails] (
    [ID]          uniqueidentifier NOT NULL,
    [OrderID]     uniqueidentifier NOT NULL,
    [OrderNumber] nvarchar(50)     NULL,
    [ItemID]      uniqueidentifier NULL,
    [ItemNumber]  nvarchar(50)     NULL,
    [ItemName]    nvarchar(255)    NULL,
    [Qty]         decimal(18,4)    NULL,
    [DateCreated] datetime         NULL DEFAULT (getdate()),
    CONSTRAINT [PK_OrderDetails] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[Stocktakes] (
    [ID]           uniqueidentifier NOT NULL,
    [Reference]    nvarchar(255)    NULL,
    [Comment]      nvarchar(max)    NULL,
    [IsUploaded]   bit              NOT NULL DEFAULT ((0)),
    [DateCreated]  datetime         NULL DEFAULT (getdate()),
    [DateUploaded] datetime         NULL,
    CONSTRAINT [PK_Stocktakes] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[StocktakeDetails] (
    [ID]           uniqueidentifier NOT NULL,
    [StocktakeID]  uniqueidentifier NOT NULL,
    [ItemID]       uniqueidentifier NULL,
    [ItemNumber]   nvarchar(50)     NULL,
    [ItemName]     nvarchar(255)    NULL,
    [Qty]          decimal(18,4)    NULL,
    [IsUploaded]   bit              NOT NULL DEFAULT ((0)),
    [DateCreated]  datetime         NULL DEFAULT (getdate()),
    [DateUploaded] datetime         NULL,
    CONSTRAINT [PK_StocktakeDetails] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[Interfaces] (
    [ID]          int            NOT NULL,
    [Name]        nvarchar(100)  NOT NULL,
    [Description] nvarchar(255)  NULL,
    CONSTRAINT [PK_Interfaces] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[InterfaceMappingTypes] (
    [ID]   int           NOT NULL,
    [Name] nvarchar(100) NOT NULL,
    CONSTRAINT [PK_InterfaceMappingTypes] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[InterfaceMappings] (
    [ID]               uniqueidentifier NOT NULL,
    [InterfaceID]      int              NULL,
    [MappingTypeID]    int              NULL,
    [SourceValue]      nvarchar(255)    NULL,
    [SourceDesc]       nvarchar(255)    NULL,
    [DestinationValue] nvarchar(255)    NULL,
    [DestinationDesc]  nvarchar(255)    NULL,
    CONSTRAINT [PK_InterfaceMappings] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[DataSyncs] (
    [ID]              uniqueidentifier NOT NULL,
    [InterfaceID]     int              NULL,
    [ObjectEventType] int              NULL,
    [ObjectDataType]  int              NULL,
    [ObjectDataKey]   nvarchar(255)    NULL,
    [XmlData]         xml              NULL,
    [NoOfFailed]      int              NOT NULL DEFAULT ((0)),
    [IsFailed]        bit              NOT NULL DEFAULT ((0)),
    [IsProcessed]     bit              NOT NULL DEFAULT ((0)),
    [DateCreated]     datetime         NULL DEFAULT (getdate()),
    [DateFailed]      datetime         NULL,
    [DateProcessed]   datetime         NULL,
    [SyncedRefID]     nvarchar(255)    NULL,
    CONSTRAINT [PK_DataSyncs] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE TABLE [dbo].[DataSyncLogs] (
    [ID]          uniqueidentifier NOT NULL,
    [DataSyncID]  uniqueidentifier NULL,
    [MessageType] int              NULL,
    [Message]     nvarchar(max)    NULL,
    [DateCreated] datetime         NULL DEFAULT (getdate()),
    CONSTRAINT [PK_DataSyncLogs] PRIMARY KEY CLUSTERED ([ID] ASC)
)
GO

CREATE INDEX [IX_OrderDetails_OrderID] ON [dbo].[OrderDetails] ([OrderID])
GO
CREATE INDEX [IX_StocktakeDetails_StocktakeID] ON [dbo].[StocktakeDetails] ([StocktakeID])
GO
CREATE INDEX [IX_DataSyncLogs_DataSyncID] ON [dbo].[DataSyncLogs] ([DataSyncID])
GO
