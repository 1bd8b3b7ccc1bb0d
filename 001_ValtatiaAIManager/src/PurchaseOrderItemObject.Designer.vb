Option Strict Off
Option Explicit On

Partial Public Class PurchaseOrderItemObject
    Inherits Global.System.Data.DataSet

    Partial Public Class PurchaseOrderItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderItemRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ReservationTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReservationType
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property IsDirectIssueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDirectIssue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MinQuantityExcessLineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinQuantityExcessLine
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PurchaseOrderItemRow
            Get
                Return CType(Me.Rows(index),PurchaseOrderItemRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderItemRowChanging As PurchaseOrderItemRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderItemRowChanged As PurchaseOrderItemRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderItemRowDeleting As PurchaseOrderItemRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderItemRowDeleted As PurchaseOrderItemRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddPurchaseOrderItemRow(ByVal row As PurchaseOrderItemRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddPurchaseOrderItemRow( _
                    ByVal PurchaseOrderItemID As Integer,  _
                    ByVal PurchaseOrderID As Integer,  _
                    ByVal LineTypeID As Integer,  _
                    ByVal Source As Integer,  _
                    ByVal Description As String,  _
                    ByVal ItemID As Integer,  _
                    ByVal Length As Double,  _
                    ByVal Weight As Double,  _
                    ByVal Width As Double,  _
                    ByVal Area As Double,  _
                    ByVal SupplierPartNumber As String,  _
                    ByVal DeliveryDate As Date,  _
                    ByVal ItemLocationID As Integer,  _
                    ByVal YardReference As String,  _
                    ByVal RollReferenceLineID As Integer,  _
                    ByVal CostCodeID As Integer,  _
                    ByVal OrderQuantity As Double,  _
                    ByVal OrderUnitID As Integer,  _
                    ByVal ReceivedQuantity As Double,  _
                    ByVal ReceivedinFull As Boolean,  _
                    ByVal UnitID As Integer,  _
                    ByVal OriginalUnitPrice As Double,  _
                    ByVal UnitPrice As Double,  _
                    ByVal DiscountPercent As Double,  _
                    ByVal OriginalDiscountValue As Double,  _
                    ByVal DiscountValue As Double,  _
                    ByVal TaxCodeID As Integer,  _
                    ByVal TaxPercent As Double,  _
                    ByVal OriginalTaxValue As Double,  _
                    ByVal TaxValue As Double,  _
                    ByVal OriginalValue As Double,  _
                    ByVal Value As Double,  _
                    ByVal ItemReservationID As Integer,  _
                    ByVal Instance As Integer,  _
                    ByVal ItemInventoryTrackingGuidID As Integer,  _
                    ByVal TrackingGuid As Global.System.Guid,  _
                    ByVal Notes As String,  _
                    ByVal LineNumber As Integer,  _
                    ByVal RollReferenceDate As Date,  _
                    ByVal ContractID As Integer,  _
                    ByVal PhaseID As Integer,  _
                    ByVal ReservationType As Byte,  _
                    ByVal IsDirectIssue As Boolean,  _
                    ByVal MinQuantityExcessLine As Boolean) As PurchaseOrderItemRow
            Dim rowPurchaseOrderItemRow As PurchaseOrderItemRow = CType(Me.NewRow,PurchaseOrderItemRow)
            Dim columnValuesArray() As Object = New Object() {PurchaseOrderItemID, PurchaseOrderID, LineTypeID, Source, Description, ItemID, Length, Weight, Width, Area, SupplierPartNumber, DeliveryDate, ItemLocationID, YardReference, RollReferenceLineID, CostCodeID, OrderQuantity, OrderUnitID, ReceivedQuantity, ReceivedinFull, UnitID, OriginalUnitPrice, UnitPrice, DiscountPercent, OriginalDiscountValue, DiscountValue, TaxCodeID, TaxPercent, OriginalTaxValue, TaxValue, OriginalValue, Value, ItemReservationID, Instance, ItemInventoryTrackingGuidID, TrackingGuid, Notes, LineNumber, RollReferenceDate, ContractID, PhaseID, ReservationType, IsDirectIssue, MinQuantityExcessLine}
            rowPurchaseOrderItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchaseOrderItemRow)
            Return rowPurchaseOrderItemRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PurchaseOrderItemDataTable = CType(MyBase.Clone,PurchaseOrderItemDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PurchaseOrderItemDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPurchaseOrderItemID = MyBase.Columns("PurchaseOrderItemID")
            Me.columnPurchaseOrderID = MyBase.Columns("PurchaseOrderID")
            Me.columnLineTypeID = MyBase.Columns("LineTypeID")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnLength = MyBase.Columns("Length")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnSupplierPartNumber = MyBase.Columns("SupplierPartNumber")
            Me.columnDeliveryDate = MyBase.Columns("DeliveryDate")
            Me.columnItemLocationID = MyBase.Columns("ItemLocationID")
            Me.columnYardReference = MyBase.Columns("YardReference")
            Me.columnRollReferenceLineID = MyBase.Columns("RollReferenceLineID")
            Me.columnCostCodeID = MyBase.Columns("CostCodeID")
            Me.columnOrderQuantity = MyBase.Columns("OrderQuantity")
            Me.columnOrderUnitID = MyBase.Columns("OrderUnitID")
            Me.columnReceivedQuantity = MyBase.Columns("ReceivedQuantity")
            Me.columnReceivedinFull = MyBase.Columns("ReceivedinFull")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnOriginalUnitPrice = MyBase.Columns("OriginalUnitPrice")
            Me.columnUnitPrice = MyBase.Columns("UnitPrice")
            Me.columnDiscountPercent = MyBase.Columns("DiscountPercent")
            Me.columnOriginalDiscountValue = MyBase.Columns("OriginalDiscountValue")
            Me.columnDiscountValue = MyBase.Columns("DiscountValue")
            Me.columnTaxCodeID = MyBase.Columns("TaxCodeID")
            Me.columnTaxPercent = MyBase.Columns("TaxPercent")
            Me.columnOriginalTaxValue = MyBase.Columns("OriginalTaxValue")
            Me.columnTaxValue = MyBase.Columns("TaxValue")
            Me.columnOriginalValue = MyBase.Columns("OriginalValue")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnItemReservationID = MyBase.Columns("ItemReservationID")
            Me.columnInstance = MyBase.Columns("Instance")
            Me.columnItemInventoryTrackingGuidID = MyBase.Columns("ItemInventoryTrackingGuidID")
            Me.columnTrackingGuid = MyBase.Columns("TrackingGuid")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnLineNumber = MyBase.Columns("LineNumber")
            Me.columnRollReferenceDate = MyBase.Columns("RollReferenceDate")
            Me.columnContractID = MyBase.Columns("ContractID")
            Me.columnPhaseID = MyBase.Columns("PhaseID")
            Me.columnReservationType = MyBase.Columns("ReservationType")
            Me.columnIsDirectIssue = MyBase.Columns("IsDirectIssue")
            Me.columnMinQuantityExcessLine = MyBase.Columns("MinQuantityExcessLine")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPurchaseOrderItemID = New Global.System.Data.DataColumn("PurchaseOrderItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderItemID)
            Me.columnPurchaseOrderID = New Global.System.Data.DataColumn("PurchaseOrderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderID)
            Me.columnLineTypeID = New Global.System.Data.DataColumn("LineTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineTypeID)
            Me.columnSource = New Global.System.Data.DataColumn("Source", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSource)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnLength = New Global.System.Data.DataColumn("Length", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLength)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnSupplierPartNumber = New Global.System.Data.DataColumn("SupplierPartNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierPartNumber)
            Me.columnDeliveryDate = New Global.System.Data.DataColumn("DeliveryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeliveryDate)
            Me.columnItemLocationID = New Global.System.Data.DataColumn("ItemLocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemLocationID)
            Me.columnYardReference = New Global.System.Data.DataColumn("YardReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYardReference)
            Me.columnRollReferenceLineID = New Global.System.Data.DataColumn("RollReferenceLineID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRollReferenceLineID)
            Me.columnCostCodeID = New Global.System.Data.DataColumn("CostCodeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCodeID)
            Me.columnOrderQuantity = New Global.System.Data.DataColumn("OrderQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderQuantity)
            Me.columnOrderUnitID = New Global.System.Data.DataColumn("OrderUnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderUnitID)
            Me.columnReceivedQuantity = New Global.System.Data.DataColumn("ReceivedQuantity", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceivedQuantity)
            Me.columnReceivedinFull = New Global.System.Data.DataColumn("ReceivedinFull", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceivedinFull)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnOriginalUnitPrice = New Global.System.Data.DataColumn("OriginalUnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalUnitPrice)
            Me.columnUnitPrice = New Global.System.Data.DataColumn("UnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitPrice)
            Me.columnDiscountPercent = New Global.System.Data.DataColumn("DiscountPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountPercent)
            Me.columnOriginalDiscountValue = New Global.System.Data.DataColumn("OriginalDiscountValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalDiscountValue)
            Me.columnDiscountValue = New Global.System.Data.DataColumn("DiscountValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscountValue)
            Me.columnTaxCodeID = New Global.System.Data.DataColumn("TaxCodeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxCodeID)
            Me.columnTaxPercent = New Global.System.Data.DataColumn("TaxPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxPercent)
            Me.columnOriginalTaxValue = New Global.System.Data.DataColumn("OriginalTaxValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalTaxValue)
            Me.columnTaxValue = New Global.System.Data.DataColumn("TaxValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxValue)
            Me.columnOriginalValue = New Global.System.Data.DataColumn("OriginalValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalValue)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnItemReservationID = New Global.System.Data.DataColumn("ItemReservationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemReservationID)
            Me.columnInstance = New Global.System.Data.DataColumn("Instance", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInstance)
            Me.columnItemInventoryTrackingGuidID = New Global.System.Data.DataColumn("ItemInventoryTrackingGuidID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemInventoryTrackingGuidID)
            Me.columnTrackingGuid = New Global.System.Data.DataColumn("TrackingGuid", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingGuid)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnLineNumber = New Global.System.Data.DataColumn("LineNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineNumber)
            Me.columnRollReferenceDate = New Global.System.Data.DataColumn("RollReferenceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRollReferenceDate)
            Me.columnContractID = New Global.System.Data.DataColumn("ContractID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractID)
            Me.columnPhaseID = New Global.System.Data.DataColumn("PhaseID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhaseID)
            Me.columnReservationType = New Global.System.Data.DataColumn("ReservationType", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReservationType)
            Me.columnIsDirectIssue = New Global.System.Data.DataColumn("IsDirectIssue", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDirectIssue)
            Me.columnMinQuantityExcessLine = New Global.System.Data.DataColumn("MinQuantityExcessLine", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinQuantityExcessLine)
            Me.columnPurchaseOrderItemID.DefaultValue = CType(0,Integer)
            Me.columnPurchaseOrderID.AllowDBNull = false
            Me.columnLineTypeID.DefaultValue = CType(1,Integer)
            Me.columnSource.DefaultValue = CType(1,Integer)
            Me.columnDescription.MaxLength = 1000
            Me.columnLength.DefaultValue = CType(0,Double)
            Me.columnWeight.DefaultValue = CType(0,Double)
            Me.columnWidth.DefaultValue = CType(0,Double)
            Me.columnArea.DefaultValue = CType(0,Double)
            Me.columnSupplierPartNumber.MaxLength = 100
            Me.columnDeliveryDate.DefaultValue = CType(columnDeliveryDate_defaultValue,Date)
            Me.columnItemLocationID.AllowDBNull = false
            Me.columnYardReference.MaxLength = 50
            Me.columnCostCodeID.DefaultValue = CType(1,Integer)
            Me.columnOrderQuantity.DefaultValue = CType(1,Double)
            Me.columnOrderUnitID.DefaultValue = CType(7,Integer)
            Me.columnReceivedQuantity.DefaultValue = CType(0,Double)
            Me.columnReceivedinFull.DefaultValue = CType(false,Boolean)
            Me.columnUnitID.DefaultValue = CType(1,Integer)
            Me.columnOriginalUnitPrice.DefaultValue = CType(0,Double)
            Me.columnUnitPrice.DefaultValue = CType(0,Double)
            Me.columnDiscountPercent.DefaultValue = CType(0,Double)
            Me.columnOriginalDiscountValue.DefaultValue = CType(0,Double)
            Me.columnDiscountValue.DefaultValue = CType(0,Double)
            Me.columnTaxPercent.DefaultValue = CType(0,Double)
            Me.columnOriginalTaxValue.DefaultValue = CType(0,Double)
            Me.columnTaxValue.DefaultValue = CType(0,Double)
            Me.columnOriginalValue.DefaultValue = CType(0,Double)
            Me.columnValue.DefaultValue = CType(0,Double)
            Me.columnIsDirectIssue.DefaultValue = CType(false,Boolean)
            Me.columnMinQuantityExcessLine.DefaultValue = CType(false,Boolean)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewPurchaseOrderItemRow() As PurchaseOrderItemRow
            Return CType(Me.NewRow,PurchaseOrderItemRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PurchaseOrderItemRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PurchaseOrderItemRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PurchaseOrderItemRowChangedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderItemRowChanged(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row,PurchaseOrderItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PurchaseOrderItemRowChangingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderItemRowChanging(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row,PurchaseOrderItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PurchaseOrderItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderItemRowDeleted(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row,PurchaseOrderItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PurchaseOrderItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderItemRowDeleting(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row,PurchaseOrderItemRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovePurchaseOrderItemRow(ByVal row As PurchaseOrderItemRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
