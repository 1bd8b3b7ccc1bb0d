' Defines the purchase order line table inside the PurchaseOrderObject data set: one row per order
' line, with keys, item and location references, dimensions, quantities, prices, discounts and tax
' in both a foreign and a system currency, received amounts and notes. InitClass builds the
' columns in a fixed order and sets their defaults and constraints, and InitVars re-points the
' column fields by name after the base class has copied a schema, as Clone does. Rows come from
' NewRow, which NewRowFromBuilder turns into typed rows, and enter the table through
' AddPurchaseOrderItemRow. The row-change overrides pass each base notification on to typed
' events, so handlers receive PurchaseOrderItemRow objects instead of plain DataRow objects.
Partial Class PurchaseOrderObject
    Inherits DataSet

    Partial Public Class PurchaseOrderItemDataTable
        Inherits TypedTableBase(Of PurchaseOrderItemRow)

        ''' <summary>
        ''' Raised from OnRowDeleting after the base class has handled the deletion notice. The row
        ''' is still readable at this point, so handlers can inspect its values before it is marked
        ''' deleted or removed. The event args carry the DataRowAction taken from the base
        ''' notification.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event PurchaseOrderItemRowDeleting As PurchaseOrderItemRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleted once the row is marked deleted or has been removed. Reading
        ''' current values from a deleted row throws, so handlers that need the old data should ask
        ''' for the Original version of each value.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Event PurchaseOrderItemRowDeleted As PurchaseOrderItemRowChangeEventHandler

        ''' <summary>
        ''' Adds a row the caller has already built. The row must come from this table's
        ''' NewPurchaseOrderItemRow or NewRow. Adding a row that belongs to another table, or one
        ''' that is already in this table, throws. Column constraints are checked here, so a row
        ''' still holding DBNull in PurchaseOrderID or ItemLocationID is rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overloads Sub AddPurchaseOrderItemRow(ByVal row As PurchaseOrderItemRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds and adds a row in one call from a value for every column. Every Integer, Double,
        ''' Date, Boolean, Guid and Byte argument is a value type, so those columns always get a
        ''' real value and never DBNull. This includes the two columns that disallow null. The
        ''' column defaults set in InitClass therefore matter only for rows made through
        ''' NewPurchaseOrderItemRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overloads Function AddPurchaseOrderItemRow(ByVal PurchaseOrderItemID As Integer, ByVal PurchaseOrderID As Integer, ByVal LineTypeID As Integer, ByVal Line_Type As String, ByVal Description As String, ByVal ItemID As Integer, ByVal Name As String, ByVal Supplier_Part_Number As String, ByVal Delivery_Date As Date, ByVal ItemLocationID As Integer, ByVal Location As String, ByVal Yard_Reference As String, ByVal RollReferenceLineID As Integer, ByVal Roll_Reference As String, ByVal Roll_Reference_Date As Date, ByVal CostCodeID As Integer, ByVal Cost_Code As String, ByVal ItemReservationID As Integer, ByVal Instance As Integer, ByVal TrackingGUID As Guid, ByVal ItemInventoryTrackingGuidID As Integer, ByVal Allocation As String, ByVal Length As Double, ByVal Width As Double, ByVal Area As Double, ByVal Weight As Double, ByVal Order_Quantity As Double, ByVal Received_in_Full As Boolean, ByVal Received_Quantity As Double, ByVal Quantity_Outstanding As Double, ByVal UnitID As Integer, ByVal Unit As String, ByVal OrderUnitID As Integer, ByVal OrderUnit As String, ByVal Currency As String, ByVal Unit_Price_Foreign As Double, ByVal Unit_Price_System As Double, ByVal Discount_Percent As Double, ByVal Discount_Value_Foreign As Double, ByVal Discount_Value_System As Double, ByVal Tax_Value_Foreign As Double, ByVal Tax_Value_System As Double, ByVal Value_After_Discount_Foreign As Double, ByVal Value_After_Discount_System As Double, ByVal Value_Including_Tax_Foreign As Double, ByVal Value_Including_Tax_System As Double, ByVal TaxCodeID As Integer, ByVal Tax_Code As String, ByVal Tax_Percent As Double, ByVal ReservationTypeID As Byte, ByVal ReservationType As String, ByVal LineNumber As Integer, ByVal IsDirectIssue As Boolean, ByVal Invoiced_Quantity As Integer, ByVal Received_Weight As Double, ByVal Received_Area As Double, ByVal Received_Value_Foreign As Double, ByVal Received_Value_System As Double, ByVal Received_Value_Including_Tax_Foreign As Double, ByVal Received_Value_Including_Tax_System As Double, ByVal Notes As String, ByVal MinQuantityExcessLine As Boolean, ByVal RelationKey As String) As PurchaseOrderItemRow
            ' NewRow fills the row with column defaults first. The assignment below then replaces
            ' them, so a value passed as 0 or False wins over a default such as 1.
            Dim rowPurchaseOrderItemRow As PurchaseOrderItemRow = CType(Me.NewRow, PurchaseOrderItemRow)
            ' The array is matched to columns by position, not by name, so its order must follow
            ' the order in which InitClass adds the columns. For example, the tenth value,
            ' ItemLocationID, lands in the tenth column, "ItemLocationID". If two values were
            ' swapped, they could land in columns of a compatible type without any error and
            ' silently corrupt the row.
            Dim columnValuesArray() As Object = New Object() {PurchaseOrderItemID, PurchaseOrderID, LineTypeID, Line_Type, Description, ItemID, Name, Supplier_Part_Number, Delivery_Date, ItemLocationID, Location, Yard_Reference, RollReferenceLineID, Roll_Reference, Roll_Reference_Date, CostCodeID, Cost_Code, ItemReservationID, Instance, TrackingGUID, ItemInventoryTrackingGuidID, Allocation, Length, Width, Area, Weight, Order_Quantity, Received_in_Full, Received_Quantity, Quantity_Outstanding, UnitID, Unit, OrderUnitID, OrderUnit, Currency, Unit_Price_Foreign, Unit_Price_System, Discount_Percent, Discount_Value_Foreign, Discount_Value_System, Tax_Value_Foreign, Tax_Value_System, Value_After_Discount_Foreign, Value_After_Discount_System, Value_Including_Tax_Foreign, Value_Including_Tax_System, TaxCodeID, Tax_Code, Tax_Percent, ReservationTypeID, ReservationType, LineNumber, IsDirectIssue, Invoiced_Quantity, Received_Weight, Received_Area, Received_Value_Foreign, Received_Value_System, Received_Value_Including_Tax_Foreign, Received_Value_Including_Tax_System, Notes, MinQuantityExcessLine, RelationKey}
            ' Setting ItemArray converts each value to its column type and checks column rules as
            ' it goes. A Description longer than 1000 characters throws here, before the row is
            ' ever added.
            rowPurchaseOrderItemRow.ItemArray = columnValuesArray
            ' The row joins the table only now. Adding it raises the changing and changed
            ' notifications through the overrides below, with the Add action.
            Me.Rows.Add(rowPurchaseOrderItemRow)
            ' The same row object the table now holds is returned, so later edits through it
            ' change the table's data.
            Return rowPurchaseOrderItemRow
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a fresh instance from CreateInstance, but copies
        ''' no rows. The CType only succeeds because CreateInstance returns this typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Overrides Function Clone() As DataTable
            Dim cln As PurchaseOrderItemDataTable = CType(MyBase.Clone, PurchaseOrderItemDataTable)
            ' Re-points the column fields at the clone's own Columns collection, so typed access
            ' on the clone reads and writes its own columns.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this whenever it needs an empty table of the same kind, as in Clone
        ''' and Copy. If it were removed, those calls would produce a plain DataTable, and the cast
        ''' in Clone would fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New PurchaseOrderItemDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column field by its exact column name in the existing Columns collection
        ''' instead of creating columns. It is used after the base class has built the schema
        ''' itself. A name that does not match InitClass exactly, including its spaces, leaves that
        ''' field Nothing, because the string indexer returns Nothing for an unknown name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub InitVars()
            Me.columnPurchaseOrderItemID = MyBase.Columns("PurchaseOrderItemID")
            Me.columnPurchaseOrderID = MyBase.Columns("PurchaseOrderID")
            Me.columnLineTypeID = MyBase.Columns("LineTypeID")
            ' Column names with spaces, such as "Line Type", are matched exactly, while the fields
            ' use underscores in their place.
            Me.columnLine_Type = MyBase.Columns("Line Type")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnSupplier_Part_Number = MyBase.Columns("Supplier Part Number")
            Me.columnDelivery_Date = MyBase.Columns("Delivery Date")
            Me.columnItemLocationID = MyBase.Columns("ItemLocationID")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnYard_Reference = MyBase.Columns("Yard Reference")
            Me.columnRollReferenceLineID = MyBase.Columns("RollReferenceLineID")
            Me.columnRoll_Reference = MyBase.Columns("Roll Reference")
            Me.columnRoll_Reference_Date = MyBase.Columns("Roll Reference Date")
            Me.columnCostCodeID = MyBase.Columns("CostCodeID")
            Me.columnCost_Code = MyBase.Columns("Cost Code")
            Me.columnItemReservationID = MyBase.Columns("ItemReservationID")
            Me.columnInstance = MyBase.Columns("Instance")
            Me.columnTrackingGUID = MyBase.Columns("TrackingGUID")
            Me.columnItemInventoryTrackingGuidID = MyBase.Columns("ItemInventoryTrackingGuidID")
            Me.columnAllocation = MyBase.Columns("Allocation")
            Me.columnLength = MyBase.Columns("Length")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnOrder_Quantity = MyBase.Columns("Order Quantity")
            Me.columnReceived_in_Full = MyBase.Columns("Received in Full")
            Me.columnReceived_Quantity = MyBase.Columns("Received Quantity")
            Me.columnQuantity_Outstanding = MyBase.Columns("Quantity Outstanding")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnOrderUnitID = MyBase.Columns("OrderUnitID")
            Me.columnOrderUnit = MyBase.Columns("OrderUnit")
            Me.columnCurrency = MyBase.Columns("Currency")
            Me.columnUnit_Price_Foreign = MyBase.Columns("Unit Price Foreign")
            Me.columnUnit_Price_System = MyBase.Columns("Unit Price System")
            Me.columnDiscount_Percent = MyBase.Columns("Discount Percent")
            Me.columnDiscount_Value_Foreign = MyBase.Columns("Discount Value Foreign")
            Me.columnDiscount_Value_System = MyBase.Columns("Discount Value System")
            Me.columnTax_Value_Foreign = MyBase.Columns("Tax Value Foreign")
            Me.columnTax_Value_System = MyBase.Columns("Tax Value System")
            Me.columnValue_After_Discount_Foreign = MyBase.Columns("Value After Discount Foreign")
            Me.columnValue_After_Discount_System = MyBase.Columns("Value After Discount System")
            Me.columnValue_Including_Tax_Foreign = MyBase.Columns("Value Including Tax Foreign")
            Me.columnValue_Including_Tax_System = MyBase.Columns("Value Including Tax System")
            Me.columnTaxCodeID = MyBase.Columns("TaxCodeID")
            Me.columnTax_Code = MyBase.Columns("Tax Code")
            Me.columnTax_Percent = MyBase.Columns("Tax Percent")
            Me.columnReservationTypeID = MyBase.Columns("ReservationTypeID")
            Me.columnReservationType = MyBase.Columns("ReservationType")
            Me.columnLineNumber = MyBase.Columns("LineNumber")
            Me.columnIsDirectIssue = MyBase.Columns("IsDirectIssue")
            Me.columnInvoiced_Quantity = MyBase.Columns("Invoiced Quantity")
            Me.columnReceived_Weight = MyBase.Columns("Received Weight")
            Me.columnReceived_Area = MyBase.Columns("Received Area")
            Me.columnReceived_Value_Foreign = MyBase.Columns("Received Value Foreign")
            Me.columnReceived_Value_System = MyBase.Columns("Received Value System")
            Me.columnReceived_Value_Including_Tax_Foreign = MyBase.Columns("Received Value Including Tax Foreign")
            Me.columnReceived_Value_Including_Tax_System = MyBase.Columns("Received Value Including Tax System")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnMinQuantityExcessLine = MyBase.Columns("MinQuantityExcessLine")
            Me.columnRelationKey = MyBase.Columns("RelationKey")
        End Sub

        ''' <summary>
        ''' Creates every column, appends it to the table, and then sets defaults and constraints.
        ''' The order of the Add calls fixes each column's ordinal, which the array in
        ''' AddPurchaseOrderItemRow and any ItemArray reads depend on. New columns should be added
        ''' in step with that array and with InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitClass()
            ' Each column is created with no expression. It uses MappingType.Element, so XML
            ' written from the data set stores each value as a child element of the row.
            Me.columnPurchaseOrderItemID = New DataColumn("PurchaseOrderItemID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderItemID)
            Me.columnPurchaseOrderID = New DataColumn("PurchaseOrderID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderID)
            Me.columnLineTypeID = New DataColumn("LineTypeID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLineTypeID)
            Me.columnLine_Type = New DataColumn("Line Type", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLine_Type)
            Me.columnDescription = New DataColumn("Description", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnItemID = New DataColumn("ItemID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnName = New DataColumn("Name", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnSupplier_Part_Number = New DataColumn("Supplier Part Number", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Part_Number)
            Me.columnDelivery_Date = New DataColumn("Delivery Date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDelivery_Date)
            Me.columnItemLocationID = New DataColumn("ItemLocationID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnItemLocationID)
            Me.columnLocation = New DataColumn("Location", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnYard_Reference = New DataColumn("Yard Reference", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnYard_Reference)
            Me.columnRollReferenceLineID = New DataColumn("RollReferenceLineID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRollReferenceLineID)
            Me.columnRoll_Reference = New DataColumn("Roll Reference", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRoll_Reference)
            Me.columnRoll_Reference_Date = New DataColumn("Roll Reference Date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRoll_Reference_Date)
            Me.columnCostCodeID = New DataColumn("CostCodeID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCodeID)
            Me.columnCost_Code = New DataColumn("Cost Code", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCost_Code)
            Me.columnItemReservationID = New DataColumn("ItemReservationID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnItemReservationID)
            Me.columnInstance = New DataColumn("Instance", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnInstance)
            ' Holds a Guid value rather than a string, so values from text must be parsed into a
            ' Guid before they are stored.
            Me.columnTrackingGUID = New DataColumn("TrackingGUID", GetType(Guid), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingGUID)
            Me.columnItemInventoryTrackingGuidID = New DataColumn("ItemInventoryTrackingGuidID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnItemInventoryTrackingGuidID)
            Me.columnAllocation = New DataColumn("Allocation", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnAllocation)
            Me.columnLength = New DataColumn("Length", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLength)
            Me.columnWidth = New DataColumn("Width", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnArea = New DataColumn("Area", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnWeight = New DataColumn("Weight", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnOrder_Quantity = New DataColumn("Order Quantity", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Quantity)
            Me.columnReceived_in_Full = New DataColumn("Received in Full", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_in_Full)
            Me.columnReceived_Quantity = New DataColumn("Received Quantity", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Quantity)
            Me.columnQuantity_Outstanding = New DataColumn("Quantity Outstanding", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity_Outstanding)
            Me.columnUnitID = New DataColumn("UnitID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnUnit = New DataColumn("Unit", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnOrderUnitID = New DataColumn("OrderUnitID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderUnitID)
            Me.columnOrderUnit = New DataColumn("OrderUnit", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderUnit)
            Me.columnCurrency = New DataColumn("Currency", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency)
            Me.columnUnit_Price_Foreign = New DataColumn("Unit Price Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price_Foreign)
            Me.columnUnit_Price_System = New DataColumn("Unit Price System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price_System)
            Me.columnDiscount_Percent = New DataColumn("Discount Percent", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Percent)
            Me.columnDiscount_Value_Foreign = New DataColumn("Discount Value Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Value_Foreign)
            Me.columnDiscount_Value_System = New DataColumn("Discount Value System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Value_System)
            Me.columnTax_Value_Foreign = New DataColumn("Tax Value Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_Value_Foreign)
            Me.columnTax_Value_System = New DataColumn("Tax Value System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_Value_System)
            Me.columnValue_After_Discount_Foreign = New DataColumn("Value After Discount Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_After_Discount_Foreign)
            Me.columnValue_After_Discount_System = New DataColumn("Value After Discount System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_After_Discount_System)
            Me.columnValue_Including_Tax_Foreign = New DataColumn("Value Including Tax Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_Including_Tax_Foreign)
            Me.columnValue_Including_Tax_System = New DataColumn("Value Including Tax System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_Including_Tax_System)
            Me.columnTaxCodeID = New DataColumn("TaxCodeID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxCodeID)
            Me.columnTax_Code = New DataColumn("Tax Code", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_Code)
            Me.columnTax_Percent = New DataColumn("Tax Percent", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_Percent)
            ' Byte column, so only values from 0 to 255 fit. A larger value throws when it is set.
            Me.columnReservationTypeID = New DataColumn("ReservationTypeID", GetType(Byte), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReservationTypeID)
            Me.columnReservationType = New DataColumn("ReservationType", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReservationType)
            Me.columnLineNumber = New DataColumn("LineNumber", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLineNumber)
            Me.columnIsDirectIssue = New DataColumn("IsDirectIssue", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDirectIssue)
            ' Invoiced Quantity is an Integer column, unlike the Double received and ordered
            ' quantities, so it cannot hold a fractional amount.
            Me.columnInvoiced_Quantity = New DataColumn("Invoiced Quantity", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiced_Quantity)
            Me.columnReceived_Weight = New DataColumn("Received Weight", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Weight)
            Me.columnReceived_Area = New DataColumn("Received Area", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Area)
            Me.columnReceived_Value_Foreign = New DataColumn("Received Value Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Value_Foreign)
            Me.columnReceived_Value_System = New DataColumn("Received Value System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Value_System)
            Me.columnReceived_Value_Including_Tax_Foreign = New DataColumn("Received Value Including Tax Foreign", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Value_Including_Tax_Foreign)
            Me.columnReceived_Value_Including_Tax_System = New DataColumn("Received Value Including Tax System", GetType(Double), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnReceived_Value_Including_Tax_System)
            Me.columnNotes = New DataColumn("Notes", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnMinQuantityExcessLine = New DataColumn("MinQuantityExcessLine", GetType(Boolean), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnMinQuantityExcessLine)
            Me.columnRelationKey = New DataColumn("RelationKey", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRelationKey)
            ' Defaults apply only when a row is created with NewRow and a column is left unset.
            ' For example, a new row starts with PurchaseOrderItemID 0, LineTypeID 1, CostCodeID
            ' 1, UnitID 1, OrderUnitID 7, all four dimensions at 0.0, and both flags False.
            Me.columnPurchaseOrderItemID.DefaultValue = CType(0, Integer)
            ' There is no default here, so a row from NewPurchaseOrderItemRow holds DBNull in this
            ' column. Adding the row without setting it throws NoNullAllowedException.
            ' ItemLocationID below follows the same rule.
            Me.columnPurchaseOrderID.AllowDBNull = False
            Me.columnLineTypeID.DefaultValue = CType(1, Integer)
            ' Description values are limited to 1000 characters. A longer string throws when it is
            ' assigned, instead of being cut short.
            Me.columnDescription.MaxLength = 1000
            Me.columnItemLocationID.AllowDBNull = False
            Me.columnCostCodeID.DefaultValue = CType(1, Integer)
            Me.columnLength.DefaultValue = CType(0.0R, Double)
            Me.columnWidth.DefaultValue = CType(0.0R, Double)
            Me.columnArea.DefaultValue = CType(0.0R, Double)
            Me.columnWeight.DefaultValue = CType(0.0R, Double)
            Me.columnUnitID.DefaultValue = CType(1, Integer)
            ' Order units start at 7 while stock units start at 1, so the two unit columns differ
            ' on a fresh row until the caller sets them.
            Me.columnOrderUnitID.DefaultValue = CType(7, Integer)
            ' Converting 0 to Boolean gives False, so both flag columns default to False.
            Me.columnIsDirectIssue.DefaultValue = CType(CType(0, Boolean), Boolean)
            Me.columnMinQuantityExcessLine.DefaultValue = CType(CType(0, Boolean), Boolean)
        End Sub

        ''' <summary>
        ''' Returns a detached row with the defaults from InitClass already filled in. It is not in
        ''' the table until passed to AddPurchaseOrderItemRow. PurchaseOrderID and ItemLocationID
        ''' must be set first, or the add fails.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function NewPurchaseOrderItemRow() As PurchaseOrderItemRow
            Return CType(Me.NewRow, PurchaseOrderItemRow)
        End Function

        ''' <summary>
        ''' NewRow calls this to build each row, which is why every row in this table is a
        ''' PurchaseOrderItemRow. The casts in NewPurchaseOrderItemRow and in the event overrides
        ''' rely on it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New PurchaseOrderItemRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it builds row arrays for this table. It
        ''' must agree with NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(PurchaseOrderItemRow)
        End Function

        ''' <summary>
        ''' The base call runs first and raises the untyped RowChanged event, so untyped handlers
        ''' run before the typed event. This notice fires after an add, change, commit or rollback
        ''' has taken effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' Wraps the row and the action in the typed event args. The cast holds because
            ' NewRowFromBuilder makes every row typed.
            RaiseEvent PurchaseOrderItemRowChanged(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row, PurchaseOrderItemRow), e.Action))
        End Sub

        ''' <summary>
        ''' Fires before a change is applied. An exception thrown by a handler reaches the code that
        ''' made the change, and the change is not applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PurchaseOrderItemRowChanging(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row, PurchaseOrderItemRow), e.Action))
        End Sub

        ''' <summary>
        ''' Passes deletion completion to the untyped handlers first, then to the typed
        ''' PurchaseOrderItemRowDeleted handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PurchaseOrderItemRowDeleted(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row, PurchaseOrderItemRow), e.Action))
        End Sub

        ''' <summary>
        ''' Passes the pending deletion to the untyped handlers first, then to the typed
        ''' PurchaseOrderItemRowDeleting handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PurchaseOrderItemRowDeleting(Me, New PurchaseOrderItemRowChangeEvent(CType(e.Row, PurchaseOrderItemRow), e.Action))
        End Sub

        ''' <summary>
        ''' Removes the row from the collection at once instead of marking it deleted. No deleted
        ''' row is left behind for a later save to send, unlike calling Delete on the row. The
        ''' deleting and deleted notifications still fire.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub RemovePurchaseOrderItemRow(ByVal row As PurchaseOrderItemRow)
            ' The row must belong to this table. Afterward it is detached, and its values are
            ' discarded.
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
