Partial Public Class PurchaseOrderReceiptObject
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PurchaseOrderReceiptDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderReceiptRow)
        
        Private columnTransactionID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnItemTransactionTypeID As Global.System.Data.DataColumn
        
        Private column_Date As Global.System.Data.DataColumn
        
        Private columnComplete As Global.System.Data.DataColumn
        
        Private columnSupplierID As Global.System.Data.DataColumn
        
        Private columnExternalReference As Global.System.Data.DataColumn
        
        Private columnItemLocationID As Global.System.Data.DataColumn
        
        Private columnYardReference As Global.System.Data.DataColumn
        
        Private columnItemClassificationID As Global.System.Data.DataColumn
        
        Private columnUnitID As Global.System.Data.DataColumn
        
        Private columnCastReference As Global.System.Data.DataColumn
        
        Private columnTrackingNumber As Global.System.Data.DataColumn
        
        Private columnContractID As Global.System.Data.DataColumn
        
        Private columnPhaseID As Global.System.Data.DataColumn
        
        Private columnMarkID As Global.System.Data.DataColumn
        
        Private columnShippingAgent As Global.System.Data.DataColumn
        
        Private columnCreatedBy As Global.System.Data.DataColumn
        
        Private columnCreatedOn As Global.System.Data.DataColumn
        
        Private columnUpdatedBy As Global.System.Data.DataColumn
        
        Private columnUpdatedOn As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Private columnAdjustmentTypeID As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnProductionWorkOrderID As Global.System.Data.DataColumn
        
        Private columnCustomerID As Global.System.Data.DataColumn
        
        Private columnSalesOrderID As Global.System.Data.DataColumn
        
        Private columnSalesInvoiced As Global.System.Data.DataColumn
        
        Private columnEmployeeID As Global.System.Data.DataColumn
        
        Private columnFacilityID As Global.System.Data.DataColumn
        
        Private columnExchangeRate As Global.System.Data.DataColumn
        
        Private columnExported As Global.System.Data.DataColumn
        
        Private columnExportedBy As Global.System.Data.DataColumn
        
        Private columnExportedOn As Global.System.Data.DataColumn
        
        Private Shared column_Date_defaultValue As Date
        
        Private Shared columnCreatedOn_defaultValue As Date
        
        Private Shared columnUpdatedOn_defaultValue As Date
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EmployeeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FacilityIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFacilityID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExchangeRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExchangeRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExportedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExported
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExportedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ExportedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PurchaseOrderReceiptRow
            Get
                Return CType(Me.Rows(index),PurchaseOrderReceiptRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderReceiptRowChanging As PurchaseOrderReceiptRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderReceiptRowChanged As PurchaseOrderReceiptRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderReceiptRowDeleting As PurchaseOrderReceiptRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderReceiptRowDeleted As PurchaseOrderReceiptRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddPurchaseOrderReceiptRow(ByVal row As PurchaseOrderReceiptRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddPurchaseOrderReceiptRow( _
                    ByVal TransactionID As Integer,  _
                    ByVal Name As String,  _
                    ByVal Description As String,  _
                    ByVal ItemTransactionTypeID As Integer,  _
                    ByVal _Date As Date,  _
                    ByVal Complete As Byte,  _
                    ByVal SupplierID As Integer,  _
                    ByVal ExternalReference As String,  _
                    ByVal ItemLocationID As Integer,  _
                    ByVal YardReference As String,  _
                    ByVal ItemClassificationID As Integer,  _
                    ByVal UnitID As Integer,  _
                    ByVal CastReference As String,  _
                    ByVal TrackingNumber As String,  _
                    ByVal ContractID As Integer,  _
                    ByVal PhaseID As Integer,  _
                    ByVal MarkID As Integer,  _
                    ByVal ShippingAgent As Integer,  _
                    ByVal CreatedBy As String,  _
                    ByVal CreatedOn As Date,  _
                    ByVal UpdatedBy As String,  _
                    ByVal UpdatedOn As Date,  _
                    ByVal Version As Integer,  _
                    ByVal AdjustmentTypeID As Integer,  _
                    ByVal Notes As String,  _
                    ByVal ProductionWorkOrderID As Integer,  _
                    ByVal CustomerID As Integer,  _
                    ByVal SalesOrderID As Integer,  _
                    ByVal SalesInvoiced As Boolean,  _
                    ByVal EmployeeID As Integer,  _
                    ByVal FacilityID As Integer,  _
                    ByVal ExchangeRate As Double,  _
                    ByVal Exported As Boolean,  _
                    ByVal ExportedBy As String,  _
                    ByVal ExportedOn As Date) As PurchaseOrderReceiptRow
            Dim rowPurchaseOrderReceiptRow As PurchaseOrderReceiptRow = CType(Me.NewRow,PurchaseOrderReceiptRow)
            Dim columnValuesArray() As Object = New Object() {TransactionID, Name, Description, ItemTransactionTypeID, _Date, Complete, SupplierID, ExternalReference, ItemLocationID, YardReference, ItemClassificationID, UnitID, CastReference, TrackingNumber, ContractID, PhaseID, MarkID, ShippingAgent, CreatedBy, CreatedOn, UpdatedBy, UpdatedOn, Version, AdjustmentTypeID, Notes, ProductionWorkOrderID, CustomerID, SalesOrderID, SalesInvoiced, EmployeeID, FacilityID, ExchangeRate, Exported, ExportedBy, ExportedOn}
            rowPurchaseOrderReceiptRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchaseOrderReceiptRow)
            Return rowPurchaseOrderReceiptRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PurchaseOrderReceiptDataTable = CType(MyBase.Clone,PurchaseOrderReceiptDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PurchaseOrderReceiptDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTransactionID = MyBase.Columns("TransactionID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnItemTransactionTypeID = MyBase.Columns("ItemTransactionTypeID")
            Me.column_Date = MyBase.Columns("Date")
            Me.columnComplete = MyBase.Columns("Complete")
            Me.columnSupplierID = MyBase.Columns("SupplierID")
            Me.columnExternalReference = MyBase.Columns("ExternalReference")
            Me.columnItemLocationID = MyBase.Columns("ItemLocationID")
            Me.columnYardReference = MyBase.Columns("YardReference")
            Me.columnItemClassificationID = MyBase.Columns("ItemClassificationID")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnCastReference = MyBase.Columns("CastReference")
            Me.columnTrackingNumber = MyBase.Columns("TrackingNumber")
            Me.columnContractID = MyBase.Columns("ContractID")
            Me.columnPhaseID = MyBase.Columns("PhaseID")
            Me.columnMarkID = MyBase.Columns("MarkID")
            Me.columnShippingAgent = MyBase.Columns("ShippingAgent")
            Me.columnCreatedBy = MyBase.Columns("CreatedBy")
            Me.columnCreatedOn = MyBase.Columns("CreatedOn")
            Me.columnUpdatedBy = MyBase.Columns("UpdatedBy")
            Me.columnUpdatedOn = MyBase.Columns("UpdatedOn")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnAdjustmentTypeID = MyBase.Columns("AdjustmentTypeID")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnProductionWorkOrderID = MyBase.Columns("ProductionWorkOrderID")
            Me.columnCustomerID = MyBase.Columns("CustomerID")
            Me.columnSalesOrderID = MyBase.Columns("SalesOrderID")
            Me.columnSalesInvoiced = MyBase.Columns("SalesInvoiced")
            Me.columnEmployeeID = MyBase.Columns("EmployeeID")
            Me.columnFacilityID = MyBase.Columns("FacilityID")
            Me.columnExchangeRate = MyBase.Columns("ExchangeRate")
            Me.columnExported = MyBase.Columns("Exported")
            Me.columnExportedBy = MyBase.Columns("ExportedBy")
            Me.columnExportedOn = MyBase.Columns("ExportedOn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTransactionID = New Global.System.Data.DataColumn("TransactionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnItemTransactionTypeID = New Global.System.Data.DataColumn("ItemTransactionTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemTransactionTypeID)
            Me.column_Date = New Global.System.Data.DataColumn("Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_Date)
            Me.columnComplete = New Global.System.Data.DataColumn("Complete", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComplete)
            Me.columnSupplierID = New Global.System.Data.DataColumn("SupplierID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierID)
            Me.columnExternalReference = New Global.System.Data.DataColumn("ExternalReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternalReference)
            Me.columnItemLocationID = New Global.System.Data.DataColumn("ItemLocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemLocationID)
            Me.columnYardReference = New Global.System.Data.DataColumn("YardReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYardReference)
            Me.columnItemClassificationID = New Global.System.Data.DataColumn("ItemClassificationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemClassificationID)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnCastReference = New Global.System.Data.DataColumn("CastReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCastReference)
            Me.columnTrackingNumber = New Global.System.Data.DataColumn("TrackingNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingNumber)
            Me.columnContractID = New Global.System.Data.DataColumn("ContractID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractID)
            Me.columnPhaseID = New Global.System.Data.DataColumn("PhaseID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhaseID)
            Me.columnMarkID = New Global.System.Data.DataColumn("MarkID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarkID)
            Me.columnShippingAgent = New Global.System.Data.DataColumn("ShippingAgent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingAgent)
            Me.columnCreatedBy = New Global.System.Data.DataColumn("CreatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedBy)
            Me.columnCreatedOn = New Global.System.Data.DataColumn("CreatedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedOn)
            Me.columnUpdatedBy = New Global.System.Data.DataColumn("UpdatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatedBy)
            Me.columnUpdatedOn = New Global.System.Data.DataColumn("UpdatedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatedOn)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnAdjustmentTypeID = New Global.System.Data.DataColumn("AdjustmentTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustmentTypeID)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnProductionWorkOrderID = New Global.System.Data.DataColumn("ProductionWorkOrderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductionWorkOrderID)
            Me.columnCustomerID = New Global.System.Data.DataColumn("CustomerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerID)
            Me.columnSalesOrderID = New Global.System.Data.DataColumn("SalesOrderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrderID)
            Me.columnSalesInvoiced = New Global.System.Data.DataColumn("SalesInvoiced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesInvoiced)
            Me.columnEmployeeID = New Global.System.Data.DataColumn("EmployeeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeID)
            Me.columnFacilityID = New Global.System.Data.DataColumn("FacilityID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFacilityID)
            Me.columnExchangeRate = New Global.System.Data.DataColumn("ExchangeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchangeRate)
            Me.columnExported = New Global.System.Data.DataColumn("Exported", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExported)
            Me.columnExportedBy = New Global.System.Data.DataColumn("ExportedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportedBy)
            Me.columnExportedOn = New Global.System.Data.DataColumn("ExportedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportedOn)
            Me.columnTransactionID.DefaultValue = CType(0,Integer)
            Me.columnName.DefaultValue = "REC-{#####}"
            Me.columnName.MaxLength = 50
            Me.columnDescription.MaxLength = 400
            Me.columnItemTransactionTypeID.AllowDBNull = false
            Me.column_Date.DefaultValue = CType(PurchaseOrderReceiptDataTable.column_Date_defaultValue,Date)
            Me.columnComplete.DefaultValue = CType(0,Byte)
            Me.columnExternalReference.MaxLength = 50
            Me.columnYardReference.MaxLength = 50
            Me.columnCastReference.MaxLength = 255
            Me.columnTrackingNumber.MaxLength = 255
            Me.columnCreatedBy.DefaultValue = "dbo"
            Me.columnCreatedBy.MaxLength = 100
            Me.columnCreatedOn.DefaultValue = CType(PurchaseOrderReceiptDataTable.columnCreatedOn_defaultValue,Date)
            Me.columnUpdatedBy.DefaultValue = "dbo"
            Me.columnUpdatedBy.MaxLength = 100
            Me.columnUpdatedOn.DefaultValue = CType(PurchaseOrderReceiptDataTable.columnUpdatedOn_defaultValue,Date)
            Me.columnVersion.DefaultValue = CType(1,Integer)
            Me.columnSalesInvoiced.DefaultValue = false
            Me.columnExported.DefaultValue = false
            Me.columnExportedBy.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewPurchaseOrderReceiptRow() As PurchaseOrderReceiptRow
            Return CType(Me.NewRow,PurchaseOrderReceiptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PurchaseOrderReceiptRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PurchaseOrderReceiptRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PurchaseOrderReceiptRowChangedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptRowChanged(Me, New PurchaseOrderReceiptRowChangeEvent(CType(e.Row,PurchaseOrderReceiptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PurchaseOrderReceiptRowChangingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptRowChanging(Me, New PurchaseOrderReceiptRowChangeEvent(CType(e.Row,PurchaseOrderReceiptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PurchaseOrderReceiptRowDeletedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptRowDeleted(Me, New PurchaseOrderReceiptRowChangeEvent(CType(e.Row,PurchaseOrderReceiptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PurchaseOrderReceiptRowDeletingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptRowDeleting(Me, New PurchaseOrderReceiptRowChangeEvent(CType(e.Row,PurchaseOrderReceiptRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovePurchaseOrderReceiptRow(ByVal row As PurchaseOrderReceiptRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
