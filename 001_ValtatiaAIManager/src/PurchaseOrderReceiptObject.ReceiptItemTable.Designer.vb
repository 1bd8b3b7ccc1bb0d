Option Strict Off
Option Explicit On

Partial Public Class PurchaseOrderReceiptObject
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PurchaseOrderReceiptItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderReceiptItemRow)

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event PurchaseOrderReceiptItemRowDeleting As PurchaseOrderReceiptItemRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event PurchaseOrderReceiptItemRowDeleted As PurchaseOrderReceiptItemRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overloads Sub AddPurchaseOrderReceiptItemRow(ByVal row As PurchaseOrderReceiptItemRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overloads Function AddPurchaseOrderReceiptItemRow( _
            ByVal TransActionLineID As Integer, _
            ByVal PurchaseOrderItemID As Integer, _
            ByVal Order As String, _
            ByVal Line_Description As String, _
            ByVal LineTypeID As Integer, _
            ByVal OrderItemID As Integer, _
            ByVal ItemID As Integer, _
            ByVal _Item As String, _
            ByVal Section_Code As String, _
            ByVal ItemLocationID As Integer, _
            ByVal FacilityID As Integer, _
            ByVal Facility As String, _
            ByVal YardReference As String, _
            ByVal ItemClassification As String, _
            ByVal CostCodeID As Integer, _
            ByVal UnitID As Integer, _
            ByVal Unit As String, _
            ByVal OrderUnitID As Integer, _
            ByVal OrderUnit As String, _
            ByVal CastReference As String, _
            ByVal TrackingNumber As String, _
            ByVal CEMark As String, _
            ByVal CountryOfOrigin As String, _
            ByVal MillOrigin As String, _
            ByVal DocumentID As Integer, _
            ByVal DocumentRevisionID As Integer, _
            ByVal Test_Certificate As String, _
            ByVal Length As Double, _
            ByVal Width As Double, _
            ByVal Weight As Double, _
            ByVal Area As Double, _
            ByVal UnitPrice As Double, _
            ByVal OrderUnitPrice As Double, _
            ByVal Quantity As Double, _
            ByVal Balance As Double, _
            ByVal Value As Double, _
            ByVal OriginalInventoryValue As Double, _
            ByVal OrderValue As Double, _
            ByVal ReceivedinFull As Byte, _
            ByVal RetainOrderedValue As Byte, _
            ByVal ItemReservationID As Integer, _
            ByVal Contract_Name As String, _
            ByVal Allocation As String, _
            ByVal Instance As Integer, _
            ByVal TrackingGUID As System.Guid, _
            ByVal ItemInventoryTrackingGuidID As Integer, _
            ByVal ReversalStatus As Integer, _
            ByVal OrderCurrency As String, _
            ByVal OrderCurrencyID As Integer, _
            ByVal ExchangeRate As Double, _
            ByVal RelationKey As String, _
            ByVal ItemInventoryPropertyID As Integer, _
            ByVal ItemTypeID As Integer, _
            ByVal PurchaseOrderLineNumber As Integer, _
            ByVal TrackingTypeID As Byte) As PurchaseOrderReceiptItemRow
            Dim rowPurchaseOrderReceiptItemRow As PurchaseOrderReceiptItemRow = CType(Me.NewRow, PurchaseOrderReceiptItemRow)
            Dim columnValuesArray() As Object = New Object() {TransActionLineID, PurchaseOrderItemID, Order, Line_Description, LineTypeID, OrderItemID, ItemID, _Item, Section_Code, ItemLocationID, FacilityID, Facility, YardReference, ItemClassification, CostCodeID, UnitID, Unit, OrderUnitID, OrderUnit, CastReference, TrackingNumber, CEMark, CountryOfOrigin, MillOrigin, DocumentID, DocumentRevisionID, Test_Certificate, Length, Width, Weight, Area, UnitPrice, OrderUnitPrice, Quantity, Balance, Value, OriginalInventoryValue, OrderValue, ReceivedinFull, RetainOrderedValue, ItemReservationID, Contract_Name, Allocation, Instance, TrackingGUID, ItemInventoryTrackingGuidID, ReversalStatus, OrderCurrency, OrderCurrencyID, ExchangeRate, RelationKey, ItemInventoryPropertyID, ItemTypeID, PurchaseOrderLineNumber, TrackingTypeID}
            rowPurchaseOrderReceiptItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchaseOrderReceiptItemRow)
            Return rowPurchaseOrderReceiptItemRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PurchaseOrderReceiptItemDataTable = CType(MyBase.Clone, PurchaseOrderReceiptItemDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PurchaseOrderReceiptItemDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub InitVars()
            Me.columnTransActionLineID = MyBase.Columns("TransActionLineID")
            Me.columnPurchaseOrderItemID = MyBase.Columns("PurchaseOrderItemID")
            Me.columnOrder = MyBase.Columns("Order")
            Me.columnLine_Description = MyBase.Columns("Line Description")
            Me.columnLineTypeID = MyBase.Columns("LineTypeID")
            Me.columnOrderItemID = MyBase.Columns("OrderItemID")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.column_Item = MyBase.Columns("Item")
            Me.columnSection_Code = MyBase.Columns("Section Code")
            Me.columnItemLocationID = MyBase.Columns("ItemLocationID")
            Me.columnFacilityID = MyBase.Columns("FacilityID")
            Me.columnFacility = MyBase.Columns("Facility")
            Me.columnYardReference = MyBase.Columns("YardReference")
            Me.columnItemClassification = MyBase.Columns("ItemClassification")
            Me.columnCostCodeID = MyBase.Columns("CostCodeID")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnOrderUnitID = MyBase.Columns("OrderUnitID")
            Me.columnOrderUnit = MyBase.Columns("OrderUnit")
            Me.columnCastReference = MyBase.Columns("CastReference")
            Me.columnTrackingNumber = MyBase.Columns("TrackingNumber")
            Me.columnCEMark = MyBase.Columns("CEMark")
            Me.columnCountryOfOrigin = MyBase.Columns("CountryOfOrigin")
            Me.columnMillOrigin = MyBase.Columns("MillOrigin")
            Me.columnDocumentID = MyBase.Columns("DocumentID")
            Me.columnDocumentRevisionID = MyBase.Columns("DocumentRevisionID")
            Me.columnTest_Certificate = MyBase.Columns("Test Certificate")
            Me.columnLength = MyBase.Columns("Length")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnUnitPrice = MyBase.Columns("UnitPrice")
            Me.columnOrderUnitPrice = MyBase.Columns("OrderUnitPrice")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnOriginalInventoryValue = MyBase.Columns("OriginalInventoryValue")
            Me.columnOrderValue = MyBase.Columns("OrderValue")
            Me.columnReceivedinFull = MyBase.Columns("ReceivedinFull")
            Me.columnRetainOrderedValue = MyBase.Columns("RetainOrderedValue")
            Me.columnItemReservationID = MyBase.Columns("ItemReservationID")
            Me.columnContract_Name = MyBase.Columns("Contract Name")
            Me.columnAllocation = MyBase.Columns("Allocation")
            Me.columnInstance = MyBase.Columns("Instance")
            Me.columnTrackingGUID = MyBase.Columns("TrackingGUID")
            Me.columnItemInventoryTrackingGuidID = MyBase.Columns("ItemInventoryTrackingGuidID")
            Me.columnReversalStatus = MyBase.Columns("ReversalStatus")
            Me.columnOrderCurrency = MyBase.Columns("OrderCurrency")
            Me.columnOrderCurrencyID = MyBase.Columns("OrderCurrencyID")
            Me.columnExchangeRate = MyBase.Columns("ExchangeRate")
            Me.columnRelationKey = MyBase.Columns("RelationKey")
            Me.columnItemInventoryPropertyID = MyBase.Columns("ItemInventoryPropertyID")
            Me.columnItemTypeID = MyBase.Columns("ItemTypeID")
            Me.columnPurchaseOrderLineNumber = MyBase.Columns("PurchaseOrderLineNumber")
            Me.columnTrackingTypeID = MyBase.Columns("TrackingTypeID")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitClass()
            Me.columnTransActionLineID = New Global.System.Data.DataColumn("TransActionLineID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransActionLineID)
            Me.columnPurchaseOrderItemID = New Global.System.Data.DataColumn("PurchaseOrderItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderItemID)
            Me.columnOrder = New Global.System.Data.DataColumn("Order", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder)
            Me.columnLine_Description = New Global.System.Data.DataColumn("Line Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine_Description)
            Me.columnLineTypeID = New Global.System.Data.DataColumn("LineTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineTypeID)
            Me.columnOrderItemID = New Global.System.Data.DataColumn("OrderItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderItemID)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.column_Item = New Global.System.Data.DataColumn("Item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_Item)
            Me.columnSection_Code = New Global.System.Data.DataColumn("Section Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSection_Code)
            Me.columnItemLocationID = New Global.System.Data.DataColumn("ItemLocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemLocationID)
            Me.columnFacilityID = New Global.System.Data.DataColumn("FacilityID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFacilityID)
            Me.columnFacility = New Global.System.Data.DataColumn("Facility", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFacility)
            Me.columnYardReference = New Global.System.Data.DataColumn("YardReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYardReference)
            Me.columnItemClassification = New Global.System.Data.DataColumn("ItemClassification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemClassification)
            Me.columnCostCodeID = New Global.System.Data.DataColumn("CostCodeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCodeID)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnOrderUnitID = New Global.System.Data.DataColumn("OrderUnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderUnitID)
            Me.columnOrderUnit = New Global.System.Data.DataColumn("OrderUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderUnit)
            Me.columnCastReference = New Global.System.Data.DataColumn("CastReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCastReference)
            Me.columnTrackingNumber = New Global.System.Data.DataColumn("TrackingNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingNumber)
            Me.columnCEMark = New Global.System.Data.DataColumn("CEMark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCEMark)
            Me.columnCountryOfOrigin = New Global.System.Data.DataColumn("CountryOfOrigin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountryOfOrigin)
            Me.columnMillOrigin = New Global.System.Data.DataColumn("MillOrigin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMillOrigin)
            Me.columnDocumentID = New Global.System.Data.DataColumn("DocumentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentID)
            Me.columnDocumentRevisionID = New Global.System.Data.DataColumn("DocumentRevisionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentRevisionID)
            Me.columnTest_Certificate = New Global.System.Data.DataColumn("Test Certificate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTest_Certificate)
            Me.columnLength = New Global.System.Data.DataColumn("Length", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLength)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnUnitPrice = New Global.System.Data.DataColumn("UnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitPrice)
            Me.columnOrderUnitPrice = New Global.System.Data.DataColumn("OrderUnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderUnitPrice)
            Me.columnQuantity = New Global.System.Data.DataColumn("Quantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnOriginalInventoryValue = New Global.System.Data.DataColumn("OriginalInventoryValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalInventoryValue)
            Me.columnOrderValue = New Global.System.Data.DataColumn("OrderValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderValue)
            Me.columnReceivedinFull = New Global.System.Data.DataColumn("ReceivedinFull", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceivedinFull)
            Me.columnRetainOrderedValue = New Global.System.Data.DataColumn("RetainOrderedValue", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRetainOrderedValue)
            Me.columnItemReservationID = New Global.System.Data.DataColumn("ItemReservationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemReservationID)
            Me.columnContract_Name = New Global.System.Data.DataColumn("Contract Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContract_Name)
            Me.columnAllocation = New Global.System.Data.DataColumn("Allocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllocation)
            Me.columnInstance = New Global.System.Data.DataColumn("Instance", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInstance)
            Me.columnTrackingGUID = New Global.System.Data.DataColumn("TrackingGUID", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingGUID)
            Me.columnItemInventoryTrackingGuidID = New Global.System.Data.DataColumn("ItemInventoryTrackingGuidID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemInventoryTrackingGuidID)
            Me.columnReversalStatus = New Global.System.Data.DataColumn("ReversalStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReversalStatus)
            Me.columnOrderCurrency = New Global.System.Data.DataColumn("OrderCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCurrency)
            Me.columnOrderCurrencyID = New Global.System.Data.DataColumn("OrderCurrencyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCurrencyID)
            Me.columnExchangeRate = New Global.System.Data.DataColumn("ExchangeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchangeRate)
            Me.columnRelationKey = New Global.System.Data.DataColumn("RelationKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationKey)
            Me.columnItemInventoryPropertyID = New Global.System.Data.DataColumn("ItemInventoryPropertyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemInventoryPropertyID)
            Me.columnItemTypeID = New Global.System.Data.DataColumn("ItemTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemTypeID)
            Me.columnPurchaseOrderLineNumber = New Global.System.Data.DataColumn("PurchaseOrderLineNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderLineNumber)
            Me.columnTrackingTypeID = New Global.System.Data.DataColumn("TrackingTypeID", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingTypeID)
            Me.columnTransActionLineID.DefaultValue = CType(0, Integer)
            Me.columnLineTypeID.DefaultValue = CType(1, Integer)
            Me.columnYardReference.MaxLength = 50
            Me.columnUnitPrice.AllowDBNull = False
            Me.columnQuantity.AllowDBNull = False
            Me.columnValue.AllowDBNull = False
            Me.columnRetainOrderedValue.DefaultValue = CType(0, Byte)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function NewPurchaseOrderReceiptItemRow() As PurchaseOrderReceiptItemRow
            Return CType(Me.NewRow, PurchaseOrderReceiptItemRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PurchaseOrderReceiptItemRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PurchaseOrderReceiptItemRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PurchaseOrderReceiptItemRowChangedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptItemRowChanged(Me, New PurchaseOrderReceiptItemRowChangeEvent(CType(e.Row, PurchaseOrderReceiptItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PurchaseOrderReceiptItemRowChangingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptItemRowChanging(Me, New PurchaseOrderReceiptItemRowChangeEvent(CType(e.Row, PurchaseOrderReceiptItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PurchaseOrderReceiptItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptItemRowDeleted(Me, New PurchaseOrderReceiptItemRowChangeEvent(CType(e.Row, PurchaseOrderReceiptItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PurchaseOrderReceiptItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderReceiptItemRowDeleting(Me, New PurchaseOrderReceiptItemRowChangeEvent(CType(e.Row, PurchaseOrderReceiptItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub RemovePurchaseOrderReceiptItemRow(ByVal row As PurchaseOrderReceiptItemRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PurchaseOrderReceiptObject = New PurchaseOrderReceiptObject()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PurchaseOrderReceiptItemDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

End Class
