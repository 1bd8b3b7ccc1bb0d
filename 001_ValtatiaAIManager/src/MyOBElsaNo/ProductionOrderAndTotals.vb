Imports System.Diagnostics
Imports Valtatia.AI.Manager.MyOBElsaNo

Namespace MyOBElsaNo
    <System.Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.4084.0")>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class ProductionOrder
        Inherits Entity

        ''' <summary>
        ''' One production order in the shape the service's manufacturing schema expects. Each field
        ''' holds a wrapper object, so a field left as Nothing means the value was absent or nil,
        ''' which is different from a wrapper that is present. XmlType binds the elements to that
        ''' schema's namespace. Incoming elements in any other namespace are not matched, and their
        ''' properties stay Nothing. Serializable makes these private field names part of
        ''' binary-serialized data, so renaming a field breaks reading data written before the
        ''' rename. Debugger stepping passes over these accessors.
        ''' </summary>
        Private bOMIDField As StringValue
        ''' <summary>
        ''' BOMRevision is stored apart from BOMID. Nothing here checks that a revision is only
        ''' given together with an ID, so either one can be sent without the other.
        ''' </summary>
        Private bOMRevisionField As StringValue
        ''' <summary>
        ''' ConfigKey and ConfigurationID are two separate strings. Setting one leaves the other as
        ''' it was, including when it is Nothing.
        ''' </summary>
        Private configKeyField As StringValue
        Private configurationIDField As StringValue
        Private confRevisionField As StringValue
        ''' <summary>
        ''' Constraint is a DateTimeValue like the other dates. Nothing in this field is written as
        ''' a nil element, not as a default date.
        ''' </summary>
        Private constraintField As DateTimeValue
        Private costingMethodField As StringValue
        Private customerField As StringValue
        Private customerNameField As StringValue
        Private customerOrderNbrField As StringValue
        Private dispatchPriorityField As ShortValue
        Private endDateField As DateTimeValue
        Private estimateIDField As StringValue
        Private estimateRevisionField As StringValue
        ''' <summary>
        ''' The field holds the array reference itself. The getter therefore hands out this same
        ''' array, and any slot a caller overwrites changes this order in place.
        ''' </summary>
        Private eventHistoryField As EventHistoryDetail()
        Private excludefromMRPField As BooleanValue
        Private holdField As BooleanValue
        Private inventoryDescriptionField As StringValue
        Private inventoryIDField As StringValue
        Private locationField As StringValue
        ''' <summary>
        ''' As with eventHistoryField, the field and its array are one object shared with anyone who
        ''' has read the property. Assigning Nothing removes the array from this order only.
        ''' </summary>
        Private orderAttributesField As OrderAttributeDetail()
        Private orderDateField As DateTimeValue
        Private orderDescriptionField As StringValue
        ''' <summary>
        ''' The field points to a separate ProductionOrderTotals object, not a copy. Two orders
        ''' given the same instance share every total, and a change made through one order shows
        ''' through the other.
        ''' </summary>
        Private orderTotalsField As ProductionOrderTotals
        Private orderTypeField As StringValue
        Private parentOrderField As StringValue
        Private parentOrderTypeField As StringValue
        Private productionNbrField As StringValue
        Private productManagerField As StringValue
        Private productOrderField As StringValue
        Private productOrderTypeField As StringValue
        Private productWorkgroupField As StringValue
        ''' <summary>
        ''' The four quantity fields use DecimalValue, so they can carry fractional amounts. They
        ''' are not converted when UOM changes.
        ''' </summary>
        Private qtyCompleteField As DecimalValue
        Private qtyRemainingField As DecimalValue
        Private qtyScrappedField As DecimalValue
        Private qtytoProduceField As DecimalValue
        Private schedulingMethodField As StringValue
        Private scrapLocationField As StringValue
        Private scrapOverrideField As BooleanValue
        Private scrapWarehouseField As StringValue
        Private shipOnField As DateTimeValue
        ''' <summary>
        ''' The line number is an IntValue, while SOOrderNbr and SOOrderType are strings. The three
        ''' are independent fields, and nothing checks that they refer to the same sales order.
        ''' </summary>
        Private sOLineNbrField As IntValue
        Private sOOrderNbrField As StringValue
        Private sOOrderTypeField As StringValue
        Private sourceField As StringValue
        Private sourceDateField As DateTimeValue
        Private sourceOrderTypeField As StringValue
        Private sourceProductionNbrField As StringValue
        Private startDateField As DateTimeValue
        Private statusField As StringValue
        Private subitemField As StringValue
        Private uOMField As StringValue
        ''' <summary>
        ''' Like Hold and ScrapOverride, these flags are wrappers. A Nothing field is a case
        ''' separate from any value the wrapper carries, and it is sent as nil.
        ''' </summary>
        Private useFixedMfgLeadTimesforOrderDatesField As BooleanValue
        Private useOrderStartDateforMRPField As BooleanValue
        Private warehouseField As StringValue
        ''' <summary>
        ''' The four WIP account and subaccount fields are plain strings. Pairing an account with
        ''' the right subaccount is left to whoever sets them.
        ''' </summary>
        Private wIPAccountField As StringValue
        Private wIPSubaccountField As StringValue
        Private wIPVarianceAccountField As StringValue
        Private wIPVarianceSubaccountField As StringValue

        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor to create instances when
        ''' reading a response. Removing it, or leaving only constructors with parameters, makes
        ''' serializer creation fail. Every field starts as Nothing. Because of IsNullable:=True, an
        ''' order created here and written unchanged emits every element as xsi:nil rather than
        ''' omitting it.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Every serialized property carries an explicit Order, numbered 0 to 58 without gaps in
        ''' the same sequence as the properties. XmlSerializer requires that once one member of a
        ''' type has an Order, all serialized members do. A property added without one makes
        ''' building the serializer for this type throw InvalidOperationException. Order also fixes
        ''' the sequence of elements in the written XML, so renumbering or moving a property changes
        ''' what is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=0)>
        Public Property BOMID() As StringValue
            Get
                ' Returns the held wrapper as stored. The result is Nothing when the value was
                ' never assigned, or when the response this object was read from had no BOMID
                ' element or a nil one. Callers must test for Nothing before reading through it.
                Return Me.bOMIDField
            End Get
            Set(value As StringValue)
                ' The new reference is stored without comparing it to the old one, so assigning
                ' the same object again still raises a change notification. Changing a member
                ' inside the held StringValue does not pass through this setter and raises nothing
                ' for BOMID.
                Me.bOMIDField = value
                ' The string passed here is the only link between the notification and the
                ' property. Renaming the property without changing this literal raises no compile
                ' error, but anything listening by name will stop seeing updates.
                Me.RaisePropertyChanged("BOMID")
            End Set
        End Property

        ''' <summary>
        ''' No ElementName is given, so the element takes the property name, BOMRevision, in the
        ''' namespace set by XmlType. Renaming the property renames the element that is sent and
        ''' expected.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=1)>
        Public Property BOMRevision() As StringValue
            Get
                Return Me.bOMRevisionField
            End Get
            Set(value As StringValue)
                Me.bOMRevisionField = value
                ' This runs after the field already holds the new revision. A handler called from
                ' here that reads BOMRevision sees the new value. If the two lines were swapped,
                ' it would see the old one.
                Me.RaisePropertyChanged("BOMRevision")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 places ConfigKey directly after BOMRevision and before ConfigurationID in every
        ''' order written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=2)>
        Public Property ConfigKey() As StringValue
            Get
                Return Me.configKeyField
            End Get
            Set(value As StringValue)
                Me.configKeyField = value
                Me.RaisePropertyChanged("ConfigKey")
            End Set
        End Property

        ''' <summary>
        ''' ConfigurationID and ConfRevision are read and written as two unrelated elements. Nothing
        ''' here stops a revision from being sent without an ID.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=3)>
        Public Property ConfigurationID() As StringValue
            Get
                Return Me.configurationIDField
            End Get
            Set(value As StringValue)
                Me.configurationIDField = value
                Me.RaisePropertyChanged("ConfigurationID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=4)>
        Public Property ConfRevision() As StringValue
            Get
                Return Me.confRevisionField
            End Get
            Set(value As StringValue)
                Me.confRevisionField = value
                Me.RaisePropertyChanged("ConfRevision")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=True is what turns a Nothing field into an element marked xsi:nil. Without
        ''' it, XmlSerializer would leave the element out, and the receiver could no longer tell a
        ''' nil value from an absent one.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=5)>
        Public Property Constraint() As DateTimeValue
            Get
                ' A Nothing result means no constraint date is held. The getter does not
                ' substitute a default date.
                Return Me.constraintField
            End Get
            Set(value As DateTimeValue)
                ' The setter accepts Nothing, which clears the date and still raises the
                ' notification. To a listener, clearing and setting differ only in the value the
                ' property then returns.
                Me.constraintField = value
                Me.RaisePropertyChanged("Constraint")
            End Set
        End Property

        ''' <summary>
        ''' As far as this class goes, CostingMethod is free text. No list of allowed methods is
        ''' checked before the value is stored or sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=6)>
        Public Property CostingMethod() As StringValue
            Get
                Return Me.costingMethodField
            End Get
            Set(value As StringValue)
                Me.costingMethodField = value
                Me.RaisePropertyChanged("CostingMethod")
            End Set
        End Property

        ''' <summary>
        ''' Customer and CustomerName are separate elements. Changing Customer does not fetch or
        ''' clear the matching name, so an earlier CustomerName can be sent together with a new
        ''' Customer.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=7)>
        Public Property Customer() As StringValue
            Get
                Return Me.customerField
            End Get
            Set(value As StringValue)
                Me.customerField = value
                Me.RaisePropertyChanged("Customer")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=8)>
        Public Property CustomerName() As StringValue
            Get
                Return Me.customerNameField
            End Get
            Set(value As StringValue)
                Me.customerNameField = value
                Me.RaisePropertyChanged("CustomerName")
            End Set
        End Property

        ''' <summary>
        ''' CustomerOrderNbr is stored independently of SOOrderNbr. Nothing links it to the sales
        ''' order fields further down.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=9)>
        Public Property CustomerOrderNbr() As StringValue
            Get
                Return Me.customerOrderNbrField
            End Get
            Set(value As StringValue)
                Me.customerOrderNbrField = value
                Me.RaisePropertyChanged("CustomerOrderNbr")
            End Set
        End Property

        ''' <summary>
        ''' DispatchPriority uses ShortValue, not IntValue. A value assigned here must fit that
        ''' wrapper's type.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=10)>
        Public Property DispatchPriority() As ShortValue
            Get
                ' Nothing here means no priority was supplied. That is a different state from a
                ' wrapper holding zero.
                Return Me.dispatchPriorityField
            End Get
            Set(value As ShortValue)
                Me.dispatchPriorityField = value
                Me.RaisePropertyChanged("DispatchPriority")
            End Set
        End Property

        ''' <summary>
        ''' EndDate is sent as its own element whatever StartDate holds. When both dates are needed,
        ''' each must be assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=11)>
        Public Property EndDate() As DateTimeValue
            Get
                Return Me.endDateField
            End Get
            Set(value As DateTimeValue)
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        ''' <summary>
        ''' EstimateID and EstimateRevision follow the same pattern as BOMID and BOMRevision: two
        ''' elements and no cross-check between them.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=12)>
        Public Property EstimateID() As StringValue
            Get
                Return Me.estimateIDField
            End Get
            Set(value As StringValue)
                Me.estimateIDField = value
                Me.RaisePropertyChanged("EstimateID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=13)>
        Public Property EstimateRevision() As StringValue
            Get
                Return Me.estimateRevisionField
            End Get
            Set(value As StringValue)
                Me.estimateRevisionField = value
                Me.RaisePropertyChanged("EstimateRevision")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes the items inside one EventHistory container element. Nothing is written
        ''' as a nil container, while an empty array writes an empty container, so the two remain
        ''' distinguishable. When a response has no such element, the property stays Nothing, so
        ''' check it before iterating. XmlSerializer assigns the finished array through this setter,
        ''' which raises one notification per array read.
        ''' </summary>
        <System.Xml.Serialization.XmlArray(IsNullable:=True, Order:=14)>
        Public Property EventHistory() As EventHistoryDetail()
            Get
                ' Returns the held array, not a copy. Writing into one of its slots changes this
                ' order without passing through the setter, so no notification is raised.
                Return Me.eventHistoryField
            End Get
            Set(value As EventHistoryDetail())
                ' To add or remove an entry, build a new array and assign it here. An array cannot
                ' grow in place, and only an assignment through this setter is reported.
                Me.eventHistoryField = value
                Me.RaisePropertyChanged("EventHistory")
            End Set
        End Property

        ''' <summary>
        ''' For a BooleanValue property, Nothing is not the same as False. A Nothing field is
        ''' written as a nil element, not as a false value.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=15)>
        Public Property ExcludefromMRP() As BooleanValue
            Get
                ' Callers testing this flag must check for Nothing first. The getter does not turn
                ' a missing value into False.
                Return Me.excludefromMRPField
            End Get
            Set(value As BooleanValue)
                Me.excludefromMRPField = value
                Me.RaisePropertyChanged("ExcludefromMRP")
            End Set
        End Property

        ''' <summary>
        ''' Hold is stored and sent like any other flag. Setting it does not change Status or any
        ''' other field of the order.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=16)>
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set(value As BooleanValue)
                Me.holdField = value
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property

        ''' <summary>
        ''' InventoryDescription is not looked up from InventoryID. Both are plain strings, so a
        ''' description left from an earlier item stays until it is replaced.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=17)>
        Public Property InventoryDescription() As StringValue
            Get
                Return Me.inventoryDescriptionField
            End Get
            Set(value As StringValue)
                Me.inventoryDescriptionField = value
                Me.RaisePropertyChanged("InventoryDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=18)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set(value As StringValue)
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        ''' <summary>
        ''' Location is independent of Warehouse here. Nothing checks that the location belongs to
        ''' the warehouse held in Warehouse.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=19)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set(value As StringValue)
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        ''' <summary>
        ''' Same container rules as EventHistory: Nothing and an empty array produce different XML,
        ''' and a response without the element leaves this Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArray(IsNullable:=True, Order:=20)>
        Public Property OrderAttributes() As OrderAttributeDetail()
            Get
                ' No XmlArrayItem is given, so the names of the item elements inside the
                ' OrderAttributes container come from the item type, not from this property.
                Return Me.orderAttributesField
            End Get
            Set(value As OrderAttributeDetail())
                Me.orderAttributesField = value
                Me.RaisePropertyChanged("OrderAttributes")
            End Set
        End Property

        ''' <summary>
        ''' OrderDate is not filled in when the object is constructed. A new order sends it as nil
        ''' unless it is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=21)>
        Public Property OrderDate() As DateTimeValue
            Get
                Return Me.orderDateField
            End Get
            Set(value As DateTimeValue)
                Me.orderDateField = value
                Me.RaisePropertyChanged("OrderDate")
            End Set
        End Property

        ''' <summary>
        ''' OrderDescription and InventoryDescription are separate elements. Neither is copied into
        ''' the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=22)>
        Public Property OrderDescription() As StringValue
            Get
                Return Me.orderDescriptionField
            End Get
            Set(value As StringValue)
                Me.orderDescriptionField = value
                Me.RaisePropertyChanged("OrderDescription")
            End Set
        End Property

        ''' <summary>
        ''' The totals are a nested entity with their own notifications. Setting a property on the
        ''' held ProductionOrderTotals notifies only that object. Only replacing the whole object is
        ''' reported here as OrderTotals.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=23)>
        Public Property OrderTotals() As ProductionOrderTotals
            Get
                ' Nothing here means the response had no totals element, or had a nil one. Check
                ' this before reading any individual total through it.
                Return Me.orderTotalsField
            End Get
            Set(value As ProductionOrderTotals)
                ' A new ProductionOrderTotals does not receive anything from the object it
                ' replaces. Every total on the new object keeps its own values, which are all
                ' Nothing if it was just constructed.
                Me.orderTotalsField = value
                Me.RaisePropertyChanged("OrderTotals")
            End Set
        End Property

        ''' <summary>
        ''' OrderType and ProductionNbr are separate elements, at Order 24 and 27. Neither is
        ''' validated here, and neither is required before the object is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=24)>
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set(value As StringValue)
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property

        ''' <summary>
        ''' ParentOrder and ParentOrderType are stored as unrelated strings, as are ProductOrder and
        ''' ProductOrderType further on. Setting one value of a pair leaves the other unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=25)>
        Public Property ParentOrder() As StringValue
            Get
                Return Me.parentOrderField
            End Get
            Set(value As StringValue)
                Me.parentOrderField = value
                Me.RaisePropertyChanged("ParentOrder")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=26)>
        Public Property ParentOrderType() As StringValue
            Get
                Return Me.parentOrderTypeField
            End Get
            Set(value As StringValue)
                Me.parentOrderTypeField = value
                Me.RaisePropertyChanged("ParentOrderType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=27)>
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set(value As StringValue)
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=28)>
        Public Property ProductManager() As StringValue
            Get
                Return Me.productManagerField
            End Get
            Set(value As StringValue)
                Me.productManagerField = value
                Me.RaisePropertyChanged("ProductManager")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=29)>
        Public Property ProductOrder() As StringValue
            Get
                Return Me.productOrderField
            End Get
            Set(value As StringValue)
                Me.productOrderField = value
                Me.RaisePropertyChanged("ProductOrder")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=30)>
        Public Property ProductOrderType() As StringValue
            Get
                Return Me.productOrderTypeField
            End Get
            Set(value As StringValue)
                Me.productOrderTypeField = value
                Me.RaisePropertyChanged("ProductOrderType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=31)>
        Public Property ProductWorkgroup() As StringValue
            Get
                Return Me.productWorkgroupField
            End Get
            Set(value As StringValue)
                Me.productWorkgroupField = value
                Me.RaisePropertyChanged("ProductWorkgroup")
            End Set
        End Property

        ''' <summary>
        ''' The quantity fields are stored independently, and none is recalculated when another
        ''' changes. For example, with QtytoProduce at 10, raising QtyComplete from 2 to 5 leaves
        ''' QtyRemaining at whatever was last assigned, not 5.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=32)>
        Public Property QtyComplete() As DecimalValue
            Get
                ' The getter returns the stored wrapper as it is, with no fallback to zero when it
                ' is Nothing. Arithmetic on quantities must handle the missing case.
                Return Me.qtyCompleteField
            End Get
            Set(value As DecimalValue)
                Me.qtyCompleteField = value
                Me.RaisePropertyChanged("QtyComplete")
            End Set
        End Property

        ''' <summary>
        ''' Not derived from QtytoProduce, QtyComplete or QtyScrapped. Keeping it consistent is up
        ''' to whoever assigns it.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=33)>
        Public Property QtyRemaining() As DecimalValue
            Get
                Return Me.qtyRemainingField
            End Get
            Set(value As DecimalValue)
                Me.qtyRemainingField = value
                Me.RaisePropertyChanged("QtyRemaining")
            End Set
        End Property

        ''' <summary>
        ''' QtyScrapped is not linked to ScrapAmount in the totals object. Updating one leaves the
        ''' other at its last assigned value.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=34)>
        Public Property QtyScrapped() As DecimalValue
            Get
                Return Me.qtyScrappedField
            End Get
            Set(value As DecimalValue)
                Me.qtyScrappedField = value
                Me.RaisePropertyChanged("QtyScrapped")
            End Set
        End Property

        ''' <summary>
        ''' The setter checks no range, so a zero or negative quantity is stored and sent exactly as
        ''' assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=35)>
        Public Property QtytoProduce() As DecimalValue
            Get
                Return Me.qtytoProduceField
            End Get
            Set(value As DecimalValue)
                Me.qtytoProduceField = value
                Me.RaisePropertyChanged("QtytoProduce")
            End Set
        End Property

        ''' <summary>
        ''' SchedulingMethod does not drive StartDate or EndDate here. Changing it leaves both dates
        ''' as they were.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=36)>
        Public Property SchedulingMethod() As StringValue
            Get
                Return Me.schedulingMethodField
            End Get
            Set(value As StringValue)
                Me.schedulingMethodField = value
                Me.RaisePropertyChanged("SchedulingMethod")
            End Set
        End Property

        ''' <summary>
        ''' ScrapWarehouse and ScrapLocation mirror Warehouse and Location. None of these four
        ''' strings is checked against another.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=37)>
        Public Property ScrapLocation() As StringValue
            Get
                Return Me.scrapLocationField
            End Get
            Set(value As StringValue)
                Me.scrapLocationField = value
                Me.RaisePropertyChanged("ScrapLocation")
            End Set
        End Property

        ''' <summary>
        ''' ScrapOverride does not clear or enable ScrapWarehouse and ScrapLocation. All three are
        ''' sent independently.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=38)>
        Public Property ScrapOverride() As BooleanValue
            Get
                Return Me.scrapOverrideField
            End Get
            Set(value As BooleanValue)
                Me.scrapOverrideField = value
                Me.RaisePropertyChanged("ScrapOverride")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=39)>
        Public Property ScrapWarehouse() As StringValue
            Get
                Return Me.scrapWarehouseField
            End Get
            Set(value As StringValue)
                Me.scrapWarehouseField = value
                Me.RaisePropertyChanged("ScrapWarehouse")
            End Set
        End Property

        ''' <summary>
        ''' ShipOn is not compared with EndDate or with any other date before it is stored.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=40)>
        Public Property ShipOn() As DateTimeValue
            Get
                Return Me.shipOnField
            End Get
            Set(value As DateTimeValue)
                Me.shipOnField = value
                Me.RaisePropertyChanged("ShipOn")
            End Set
        End Property

        ''' <summary>
        ''' The three sales order fields are written together at Order 41 to 43, but nothing
        ''' requires all three to be present. Any one of them can be Nothing and sent as nil while
        ''' the others carry values.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=41)>
        Public Property SOLineNbr() As IntValue
            Get
                ' Returns Nothing when no line number was given. Code that pairs this with
                ' SOOrderNbr should check both, because either one can be missing on its own.
                Return Me.sOLineNbrField
            End Get
            Set(value As IntValue)
                Me.sOLineNbrField = value
                Me.RaisePropertyChanged("SOLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=42)>
        Public Property SOOrderNbr() As StringValue
            Get
                Return Me.sOOrderNbrField
            End Get
            Set(value As StringValue)
                Me.sOOrderNbrField = value
                Me.RaisePropertyChanged("SOOrderNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=43)>
        Public Property SOOrderType() As StringValue
            Get
                Return Me.sOOrderTypeField
            End Get
            Set(value As StringValue)
                Me.sOOrderTypeField = value
                Me.RaisePropertyChanged("SOOrderType")
            End Set
        End Property

        ''' <summary>
        ''' Source, SourceDate, SourceOrderType and SourceProductionNbr sit at Order 44 to 47 as
        ''' four independent elements. None of them is derived from another.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=44)>
        Public Property Source() As StringValue
            Get
                Return Me.sourceField
            End Get
            Set(value As StringValue)
                Me.sourceField = value
                Me.RaisePropertyChanged("Source")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=45)>
        Public Property SourceDate() As DateTimeValue
            Get
                Return Me.sourceDateField
            End Get
            Set(value As DateTimeValue)
                Me.sourceDateField = value
                Me.RaisePropertyChanged("SourceDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=46)>
        Public Property SourceOrderType() As StringValue
            Get
                Return Me.sourceOrderTypeField
            End Get
            Set(value As StringValue)
                Me.sourceOrderTypeField = value
                Me.RaisePropertyChanged("SourceOrderType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=47)>
        Public Property SourceProductionNbr() As StringValue
            Get
                Return Me.sourceProductionNbrField
            End Get
            Set(value As StringValue)
                Me.sourceProductionNbrField = value
                Me.RaisePropertyChanged("SourceProductionNbr")
            End Set
        End Property

        ''' <summary>
        ''' StartDate, EndDate, OrderDate and Constraint are not checked against one another. An
        ''' EndDate earlier than StartDate is accepted without error.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=48)>
        Public Property StartDate() As DateTimeValue
            Get
                Return Me.startDateField
            End Get
            Set(value As DateTimeValue)
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        ''' <summary>
        ''' Status is a plain string. Changing it does not touch Hold or any other flag, and this
        ''' class enforces no set of allowed statuses.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=49)>
        Public Property Status() As StringValue
            Get
                ' No default status is supplied, so a newly constructed order returns Nothing
                ' here.
                Return Me.statusField
            End Get
            Set(value As StringValue)
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=50)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        ''' <summary>
        ''' Quantities are not rescaled when UOM changes. The unit and the amounts are related only
        ''' by whoever fills them in.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=51)>
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set(value As StringValue)
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property

        ''' <summary>
        ''' The lead-time and MRP flags are only carried to and from the service. This class does
        ''' not use them to compute any date.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=52)>
        Public Property UseFixedMfgLeadTimesforOrderDates() As BooleanValue
            Get
                Return Me.useFixedMfgLeadTimesforOrderDatesField
            End Get
            Set(value As BooleanValue)
                Me.useFixedMfgLeadTimesforOrderDatesField = value
                Me.RaisePropertyChanged("UseFixedMfgLeadTimesforOrderDates")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=53)>
        Public Property UseOrderStartDateforMRP() As BooleanValue
            Get
                Return Me.useOrderStartDateforMRPField
            End Get
            Set(value As BooleanValue)
                Me.useOrderStartDateforMRPField = value
                Me.RaisePropertyChanged("UseOrderStartDateforMRP")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=54)>
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set(value As StringValue)
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=55)>
        Public Property WIPAccount() As StringValue
            Get
                Return Me.wIPAccountField
            End Get
            Set(value As StringValue)
                Me.wIPAccountField = value
                Me.RaisePropertyChanged("WIPAccount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=56)>
        Public Property WIPSubaccount() As StringValue
            Get
                Return Me.wIPSubaccountField
            End Get
            Set(value As StringValue)
                Me.wIPSubaccountField = value
                Me.RaisePropertyChanged("WIPSubaccount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=57)>
        Public Property WIPVarianceAccount() As StringValue
            Get
                Return Me.wIPVarianceAccountField
            End Get
            Set(value As StringValue)
                Me.wIPVarianceAccountField = value
                Me.RaisePropertyChanged("WIPVarianceAccount")
            End Set
        End Property

        ''' <summary>
        ''' Order 58 is the highest in this class, so this element is written last among the class's
        ''' own members. A new property must take 59 or shift the others, and shifting changes the
        ''' element sequence that is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=58)>
        Public Property WIPVarianceSubaccount() As StringValue
            Get
                Return Me.wIPVarianceSubaccountField
            End Get
            Set(value As StringValue)
                Me.wIPVarianceSubaccountField = value
                Me.RaisePropertyChanged("WIPVarianceSubaccount")
            End Set
        End Property
    End Class

    <System.Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.4084.0")>
    <System.Diagnostics.DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class ProductionOrderTotals
        Inherits Entity

        ''' <summary>
        ''' Planned, actual and variance cost totals for one order. No field here is computed from
        ''' any other. PlanTotal, TotalVariance and each individual variance are plain stored
        ''' values. Changing PlanLabor from 100 to 120 therefore leaves PlanTotal and LaborVariance
        ''' as they were until new values are assigned.
        ''' </summary>
        Private actualFixedOverheadField As DecimalValue
        ''' <summary>
        ''' Each actual cost has a plan counterpart further down the field list. They are stored
        ''' separately, and no variance is computed from a pair.
        ''' </summary>
        Private actualLaborField As DecimalValue
        Private actualLaborTimeField As StringValue
        Private actualMachineField As DecimalValue
        Private actualMaterialField As DecimalValue
        Private actualToolField As DecimalValue
        Private actualVariableOverheadField As DecimalValue
        ''' <summary>
        ''' Adjustments is a figure of its own and is not folded into any total or variance.
        ''' </summary>
        Private adjustmentsField As DecimalValue
        Private fixedOverheadVarianceField As DecimalValue
        Private laborTimeVarianceField As StringValue
        Private laborVarianceField As DecimalValue
        Private machineVarianceField As DecimalValue
        Private materialVarianceField As DecimalValue
        Private mFGtoInventoryField As DecimalValue
        Private planCostDateField As DateTimeValue
        Private planFixedOverheadField As DecimalValue
        Private planLaborField As DecimalValue
        Private planLaborTimeField As StringValue
        Private planMachineField As DecimalValue
        Private planMaterialField As DecimalValue
        Private planToolField As DecimalValue
        Private planTotalField As DecimalValue
        Private planUnitCostField As DecimalValue
        Private planVariableOverheadField As DecimalValue
        Private scrapAmountField As DecimalValue
        Private toolVarianceField As DecimalValue
        Private totalVarianceField As DecimalValue
        Private variableOverheadVarianceField As DecimalValue
        Private wIPBalanceField As DecimalValue
        Private wIPTotalField As DecimalValue

        ''' <summary>
        ''' Required by XmlSerializer to create instances while reading. All totals start as Nothing
        ''' and are written as nil elements if sent unchanged.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Order runs 0 to 29 with no gaps. The rule that every serialized member of the type must
        ''' have an Order once any one does applies here as well.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=0)>
        Public Property ActualFixedOverhead() As DecimalValue
            Get
                ' Returns Nothing until a value is assigned, or until the object is read from a
                ' totals element that contains ActualFixedOverhead. A Nothing cost is not the same
                ' as a wrapper holding zero.
                Return Me.actualFixedOverheadField
            End Get
            Set(value As DecimalValue)
                Me.actualFixedOverheadField = value
                Me.RaisePropertyChanged("ActualFixedOverhead")
            End Set
        End Property

        ''' <summary>
        ''' ActualLabor is a money figure, while ActualLaborTime below is text. The two are not
        ''' reconciled with each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=1)>
        Public Property ActualLabor() As DecimalValue
            Get
                Return Me.actualLaborField
            End Get
            Set(value As DecimalValue)
                Me.actualLaborField = value
                Me.RaisePropertyChanged("ActualLabor")
            End Set
        End Property

        ''' <summary>
        ''' Labor time is a StringValue, unlike the DecimalValue cost fields. It cannot be summed or
        ''' compared as a number without parsing, and this class defines no format for the text.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=2)>
        Public Property ActualLaborTime() As StringValue
            Get
                Return Me.actualLaborTimeField
            End Get
            Set(value As StringValue)
                Me.actualLaborTimeField = value
                Me.RaisePropertyChanged("ActualLaborTime")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=3)>
        Public Property ActualMachine() As DecimalValue
            Get
                Return Me.actualMachineField
            End Get
            Set(value As DecimalValue)
                Me.actualMachineField = value
                Me.RaisePropertyChanged("ActualMachine")
            End Set
        End Property

        ''' <summary>
        ''' ActualMaterial accepts any DecimalValue and is not compared with PlanMaterial. A large
        ''' overrun is stored without complaint.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=4)>
        Public Property ActualMaterial() As DecimalValue
            Get
                Return Me.actualMaterialField
            End Get
            Set(value As DecimalValue)
                Me.actualMaterialField = value
                Me.RaisePropertyChanged("ActualMaterial")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=5)>
        Public Property ActualTool() As DecimalValue
            Get
                Return Me.actualToolField
            End Get
            Set(value As DecimalValue)
                Me.actualToolField = value
                Me.RaisePropertyChanged("ActualTool")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=6)>
        Public Property ActualVariableOverhead() As DecimalValue
            Get
                Return Me.actualVariableOverheadField
            End Get
            Set(value As DecimalValue)
                Me.actualVariableOverheadField = value
                Me.RaisePropertyChanged("ActualVariableOverhead")
            End Set
        End Property

        ''' <summary>
        ''' No sign convention for Adjustments is defined here. A positive or a negative figure is
        ''' stored and sent exactly as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=7)>
        Public Property Adjustments() As DecimalValue
            Get
                Return Me.adjustmentsField
            End Get
            Set(value As DecimalValue)
                Me.adjustmentsField = value
                Me.RaisePropertyChanged("Adjustments")
            End Set
        End Property

        ''' <summary>
        ''' FixedOverheadVariance is not computed from PlanFixedOverhead and ActualFixedOverhead.
        ''' With a plan of 50 and an actual of 65, it still holds whatever was last assigned, not 15
        ''' or -15.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=8)>
        Public Property FixedOverheadVariance() As DecimalValue
            Get
                Return Me.fixedOverheadVarianceField
            End Get
            Set(value As DecimalValue)
                Me.fixedOverheadVarianceField = value
                Me.RaisePropertyChanged("FixedOverheadVariance")
            End Set
        End Property

        ''' <summary>
        ''' Also a string, so it is not computed from PlanLaborTime and ActualLaborTime. A numeric
        ''' difference of the two would have to be worked out by the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=9)>
        Public Property LaborTimeVariance() As StringValue
            Get
                Return Me.laborTimeVarianceField
            End Get
            Set(value As StringValue)
                Me.laborTimeVarianceField = value
                Me.RaisePropertyChanged("LaborTimeVariance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=10)>
        Public Property LaborVariance() As DecimalValue
            Get
                Return Me.laborVarianceField
            End Get
            Set(value As DecimalValue)
                Me.laborVarianceField = value
                Me.RaisePropertyChanged("LaborVariance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=11)>
        Public Property MachineVariance() As DecimalValue
            Get
                Return Me.machineVarianceField
            End Get
            Set(value As DecimalValue)
                Me.machineVarianceField = value
                Me.RaisePropertyChanged("MachineVariance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=12)>
        Public Property MaterialVariance() As DecimalValue
            Get
                Return Me.materialVarianceField
            End Get
            Set(value As DecimalValue)
                Me.materialVarianceField = value
                Me.RaisePropertyChanged("MaterialVariance")
            End Set
        End Property

        ''' <summary>
        ''' MFGtoInventory is carried as a single amount. The order's QtyComplete is not consulted,
        ''' and this totals object holds no reference back to any order.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=13)>
        Public Property MFGtoInventory() As DecimalValue
            Get
                Return Me.mFGtoInventoryField
            End Get
            Set(value As DecimalValue)
                Me.mFGtoInventoryField = value
                Me.RaisePropertyChanged("MFGtoInventory")
            End Set
        End Property

        ''' <summary>
        ''' The plan values are not tied to this date in any way. Changing it does not clear or
        ''' refresh them.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=14)>
        Public Property PlanCostDate() As DateTimeValue
            Get
                ' A Nothing date alongside plan figures is an accepted state for this object. The
                ' getter does not infer a date from the figures.
                Return Me.planCostDateField
            End Get
            Set(value As DateTimeValue)
                Me.planCostDateField = value
                Me.RaisePropertyChanged("PlanCostDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=15)>
        Public Property PlanFixedOverhead() As DecimalValue
            Get
                Return Me.planFixedOverheadField
            End Get
            Set(value As DecimalValue)
                Me.planFixedOverheadField = value
                Me.RaisePropertyChanged("PlanFixedOverhead")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=16)>
        Public Property PlanLabor() As DecimalValue
            Get
                Return Me.planLaborField
            End Get
            Set(value As DecimalValue)
                Me.planLaborField = value
                Me.RaisePropertyChanged("PlanLabor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=17)>
        Public Property PlanLaborTime() As StringValue
            Get
                Return Me.planLaborTimeField
            End Get
            Set(value As StringValue)
                Me.planLaborTimeField = value
                Me.RaisePropertyChanged("PlanLaborTime")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=18)>
        Public Property PlanMachine() As DecimalValue
            Get
                Return Me.planMachineField
            End Get
            Set(value As DecimalValue)
                Me.planMachineField = value
                Me.RaisePropertyChanged("PlanMachine")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=19)>
        Public Property PlanMaterial() As DecimalValue
            Get
                Return Me.planMaterialField
            End Get
            Set(value As DecimalValue)
                Me.planMaterialField = value
                Me.RaisePropertyChanged("PlanMaterial")
            End Set
        End Property

        ''' <summary>
        ''' Each plan component, including tool, is stored on its own. Updating one raises only its
        ''' own notification and raises none for PlanTotal.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=20)>
        Public Property PlanTool() As DecimalValue
            Get
                Return Me.planToolField
            End Get
            Set(value As DecimalValue)
                Me.planToolField = value
                Me.RaisePropertyChanged("PlanTool")
            End Set
        End Property

        ''' <summary>
        ''' Not recalculated from the planned components. With PlanMaterial 300 and PlanLabor 200,
        ''' this still holds whatever was last assigned rather than 500.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=21)>
        Public Property PlanTotal() As DecimalValue
            Get
                Return Me.planTotalField
            End Get
            Set(value As DecimalValue)
                ' As with every setter here, the notification fires on every assignment, including
                ' when XmlSerializer fills the object from a response. Reading one totals element
                ' therefore raises one notification per element present.
                Me.planTotalField = value
                Me.RaisePropertyChanged("PlanTotal")
            End Set
        End Property

        ''' <summary>
        ''' Not derived from PlanTotal and the order's quantity. PlanTotal 500 with QtytoProduce 10
        ''' does not set this to 50.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=22)>
        Public Property PlanUnitCost() As DecimalValue
            Get
                Return Me.planUnitCostField
            End Get
            Set(value As DecimalValue)
                Me.planUnitCostField = value
                Me.RaisePropertyChanged("PlanUnitCost")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=23)>
        Public Property PlanVariableOverhead() As DecimalValue
            Get
                Return Me.planVariableOverheadField
            End Get
            Set(value As DecimalValue)
                Me.planVariableOverheadField = value
                Me.RaisePropertyChanged("PlanVariableOverhead")
            End Set
        End Property

        ''' <summary>
        ''' ScrapAmount is not derived from the order's QtyScrapped. Setting either one leaves the
        ''' other untouched.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=24)>
        Public Property ScrapAmount() As DecimalValue
            Get
                Return Me.scrapAmountField
            End Get
            Set(value As DecimalValue)
                Me.scrapAmountField = value
                Me.RaisePropertyChanged("ScrapAmount")
            End Set
        End Property

        ''' <summary>
        ''' PlanTool 40 and ActualTool 55 do not make ToolVariance 15. The value is whatever was
        ''' assigned or read from the service.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=25)>
        Public Property ToolVariance() As DecimalValue
            Get
                Return Me.toolVarianceField
            End Get
            Set(value As DecimalValue)
                Me.toolVarianceField = value
                Me.RaisePropertyChanged("ToolVariance")
            End Set
        End Property

        ''' <summary>
        ''' Stored as given. The individual variance fields are not added up into it when they
        ''' change.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=26)>
        Public Property TotalVariance() As DecimalValue
            Get
                Return Me.totalVarianceField
            End Get
            Set(value As DecimalValue)
                Me.totalVarianceField = value
                ' Only TotalVariance is announced here. Assigning a component variance never
                ' raises this notification, so a listener that needs a consistent total must watch
                ' every variance property.
                Me.RaisePropertyChanged("TotalVariance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=27)>
        Public Property VariableOverheadVariance() As DecimalValue
            Get
                Return Me.variableOverheadVarianceField
            End Get
            Set(value As DecimalValue)
                Me.variableOverheadVarianceField = value
                Me.RaisePropertyChanged("VariableOverheadVariance")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=28)>
        Public Property WIPBalance() As DecimalValue
            Get
                Return Me.wIPBalanceField
            End Get
            Set(value As DecimalValue)
                ' WIPBalance and WIPTotal are separate stored values. Neither is kept in step with
                ' the actual cost fields or MFGtoInventory.
                Me.wIPBalanceField = value
                Me.RaisePropertyChanged("WIPBalance")
            End Set
        End Property

        ''' <summary>
        ''' Order 29 is the last in this class, so WIPTotal is written after WIPBalance as the final
        ''' element among this class's own members.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(IsNullable:=True, Order:=29)>
        Public Property WIPTotal() As DecimalValue
            Get
                Return Me.wIPTotalField
            End Get
            Set(value As DecimalValue)
                Me.wIPTotalField = value
                Me.RaisePropertyChanged("WIPTotal")
            End Set
        End Property
    End Class
End Namespace
