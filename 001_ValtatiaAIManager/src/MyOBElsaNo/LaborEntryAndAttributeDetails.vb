' Defines XML-serializable record classes for attribute definitions, labor entry lines and item
' where-used rows, each deriving from Entity and holding every value in a typed wrapper
' (StringValue, IntValue, DecimalValue, DateTimeValue, BooleanValue) kept in a private backing
' field. Every property setter stores the incoming value and then calls the inherited
' RaisePropertyChanged with the property's name, so any write by callers or by XmlSerializer
' during deserialization goes through that same path. LaborEntryDetail holds arrays of
' LaborEntryDetailAllocation and LaborEntryTranAttributes, which serialize as nested wrapped
' lists. OrderAttributeDetail, ItemWhereUsedRow and AttributeDetail hold no references to the
' other types here. Element order on the wire is fixed by each property's Order value, not by
' declaration order. Option Strict Off permits implicit narrowing conversions and late binding
' anywhere in this file, although the shown accessors only assign values of matching declared
' types.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MyOBElsaNo
    
    ''' <summary>
    ''' SerializableAttribute allows formatter-based serialization of the backing fields.
    ''' XmlTypeAttribute puts the XML type in the given namespace URI, so elements arriving in any
    ''' other namespace are not matched to these properties and leave them Nothing.
    ''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code")
    ''' opens the file in the code editor rather than a designer. The XML type name defaults to the
    ''' class name, so renaming the class changes the schema type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class OrderAttributeDetail
        Inherits Entity
        
        ''' <summary>
        ''' Each backing field starts as Nothing. Because every element below is IsNullable:=true, a
        ''' property that was never set is written as an element marked xsi:nil rather than being
        ''' left out of the output.
        ''' </summary>
        Private attributeIDField As StringValue
        
        Private descriptionField As StringValue
        
        Private enabledField As BooleanValue
        
        Private labelField As StringValue
        
        Private levelField As StringValue
        
        Private lineNbrField As IntValue
        
        Private operationNbrField As StringValue
        
        Private sourceField As StringValue
        
        Private transactionRequiredField As BooleanValue
        
        Private valueField As StringValue
        
        ''' <summary>
        ''' Order:=0 makes AttributeID the first child element. Once Order is set on one member,
        ''' XmlSerializer requires it on every element-mapped member of the class, and constructing
        ''' the serializer throws if a new property lacks one. The values here run from 0 to 9 in
        ''' case-insensitive alphabetical order of the property names.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property AttributeID() As StringValue
            Get
                ' The getter returns the field as stored, with no lazy creation, so readers must
                ' check for Nothing before reading the wrapped value.
                Return Me.attributeIDField
            End Get
            Set
                ' The setter accepts Nothing and makes no equality check, so assigning the same
                ' instance again still reaches the RaisePropertyChanged call below.
                Me.attributeIDField = value
                ' This literal is not derived from the member. Renaming the property without
                ' editing the string leaves the name passed to RaisePropertyChanged out of step
                ' with the property, and the XML element name, which defaults to the property
                ' name, changes as well.
                Me.RaisePropertyChanged("AttributeID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Enabled() As BooleanValue
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
                Me.RaisePropertyChanged("Enabled")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Label() As StringValue
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
                Me.RaisePropertyChanged("Label")
            End Set
        End Property
        
        ''' <summary>
        ''' Level is a StringValue here and in AttributeDetail, but an IntValue in ItemWhereUsedRow,
        ''' so values cannot be copied between those classes without a conversion.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Level() As StringValue
            Get
                Return Me.levelField
            End Get
            Set
                Me.levelField = value
                Me.RaisePropertyChanged("Level")
            End Set
        End Property
        
        ''' <summary>
        ''' LineNbr is the only integer member of this class; it is written as the sixth element
        ''' (Order 5), between Level and OperationNbr.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property Source() As StringValue
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                Me.RaisePropertyChanged("Source")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property TransactionRequired() As BooleanValue
            Get
                Return Me.transactionRequiredField
            End Get
            Set
                Me.transactionRequiredField = value
                Me.RaisePropertyChanged("TransactionRequired")
            End Set
        End Property
        
        ''' <summary>
        ''' Value is the last element (Order 9). An incoming document whose children follow a
        ''' different sequence may not bind every member when explicit ordering is in force.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property Value() As StringValue
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this setter, value resolves to the implicit setter parameter, which
                ' shadows the property because Visual Basic identifiers are case-insensitive.
                ' Assigning Me.Value here instead would call this setter again recursively.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' LaborEntryDetailAllocation instances appear as items of LaborEntryDetail.Allocations. Within
    ''' that array each item is written as an element named after this class, so renaming the class
    ''' changes the item element name in the list.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class LaborEntryDetailAllocation
        Inherits Entity
        
        Private expirationDateField As DateTimeValue
        
        Private inventoryIDField As StringValue
        
        Private lineNbrField As IntValue
        
        Private locationField As StringValue
        
        Private lotSerialNbrField As StringValue
        
        ''' <summary>
        ''' Quantity is a DecimalValue while the two line numbers are IntValue. Nothing in this
        ''' class relates Quantity to UOM or checks it against the parent detail's quantity.
        ''' </summary>
        Private quantityField As DecimalValue
        
        Private splitLineNbrField As IntValue
        
        Private subitemField As StringValue
        
        Private uOMField As StringValue
        
        ''' <summary>
        ''' ExpirationDate is a DateTimeValue and is written first (Order 0). Its order position
        ''' comes from the name, not from any dependency on the other members.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set
                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property
        
        ''' <summary>
        ''' SplitLineNbr and LineNbr are separate integer keys that serialize independently. No
        ''' relationship between them is enforced here, so a caller must set both consistently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property SplitLineNbr() As IntValue
            Get
                Return Me.splitLineNbrField
            End Get
            Set
                Me.splitLineNbrField = value
                Me.RaisePropertyChanged("SplitLineNbr")
            End Set
        End Property
        
        ''' <summary>
        ''' Subitem at Order 7 sorts after SplitLineNbr at Order 6 because "sp" precedes "su" in the
        ''' alphabetical sequence the Order values follow.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Items of LaborEntryDetail.TransactionAttributes have this type. The class has seven
    ''' properties with Order 0 to 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class LaborEntryTranAttributes
        Inherits Entity
        
        ''' <summary>
        ''' attributeField and attributeIDField are independent StringValue fields. Setting
        ''' Attribute does not update AttributeID, and the reverse is also true.
        ''' </summary>
        Private attributeField As StringValue
        
        Private attributeIDField As StringValue
        
        Private descriptionField As StringValue
        
        ''' <summary>
        ''' ProdAttributeLineNbr and TranLineNbr are both IntValue line references. This class does
        ''' not cross-check them against any other record.
        ''' </summary>
        Private prodAttributeLineNbrField As IntValue
        
        Private requiredField As BooleanValue
        
        Private tranLineNbrField As IntValue
        
        Private valueField As StringValue
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Attribute() As StringValue
            Get
                Return Me.attributeField
            End Get
            Set
                Me.attributeField = value
                Me.RaisePropertyChanged("Attribute")
            End Set
        End Property
        
        ''' <summary>
        ''' AttributeID follows Attribute (Order 1 after Order 0) because the shorter name sorts
        ''' first when one name is a prefix of the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property AttributeID() As StringValue
            Get
                Return Me.attributeIDField
            End Get
            Set
                Me.attributeIDField = value
                Me.RaisePropertyChanged("AttributeID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property ProdAttributeLineNbr() As IntValue
            Get
                Return Me.prodAttributeLineNbrField
            End Get
            Set
                Me.prodAttributeLineNbrField = value
                Me.RaisePropertyChanged("ProdAttributeLineNbr")
            End Set
        End Property
        
        ''' <summary>
        ''' Required is a BooleanValue. As with every member here, leaving it Nothing produces an
        ''' xsi:nil element rather than a false value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Required() As BooleanValue
            Get
                Return Me.requiredField
            End Get
            Set
                Me.requiredField = value
                Me.RaisePropertyChanged("Required")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property TranLineNbr() As IntValue
            Get
                Return Me.tranLineNbrField
            End Get
            Set
                Me.tranLineNbrField = value
                Me.RaisePropertyChanged("TranLineNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property Value() As StringValue
            Get
                Return Me.valueField
            End Get
            Set
                ' As in the other Value setter, the lowercase value is the setter parameter
                ' shadowing the property name, so the field receives the incoming wrapper rather
                ' than the current property value.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' LaborEntryDetail has 33 serialized members with Order 0 through 32. Two of them are arrays
    ''' of child records, and the remaining 31 are single wrapped values. Adding a member means
    ''' choosing an Order value and renumbering the members after it if the alphabetical pattern is
    ''' kept.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class LaborEntryDetail
        Inherits Entity
        
        ''' <summary>
        ''' Holds the array reference itself. Nothing and a zero-length array are different states
        ''' and serialize differently.
        ''' </summary>
        Private allocationsField() As LaborEntryDetailAllocation
        
        Private employeeIDField As StringValue
        
        Private endTimeField As DateTimeValue
        
        Private expirationDateField As DateTimeValue
        
        Private gLBatchLineNbrField As IntValue
        
        Private gLBatchNbrField As StringValue
        
        Private iNDocTypeField As StringValue
        
        Private iNLineNbrField As IntValue
        
        Private iNRefNbrField As StringValue
        
        Private inventoryIDField As StringValue
        
        ''' <summary>
        ''' LaborAmount and LaborRate are set independently. This class does not compute the amount
        ''' from the rate and time, so a caller changing one must update the others as needed.
        ''' </summary>
        Private laborAmountField As DecimalValue
        
        Private laborCodeField As StringValue
        
        Private laborRateField As DecimalValue
        
        ''' <summary>
        ''' LaborTime is a StringValue while StartTime and EndTime are DateTimeValue. No code here
        ''' derives LaborTime from those two times.
        ''' </summary>
        Private laborTimeField As StringValue
        
        Private laborTypeField As StringValue
        
        Private lineNbrField As IntValue
        
        Private locationField As StringValue
        
        Private lotSerialNbrField As StringValue
        
        Private operationNbrField As StringValue
        
        Private orderTypeField As StringValue
        
        Private productionNbrField As StringValue
        
        ''' <summary>
        ''' QtyisScrap and QtyScrapped are independent fields. Setting the Boolean does not clear or
        ''' fill the decimal quantity.
        ''' </summary>
        Private qtyisScrapField As BooleanValue
        
        Private qtyScrappedField As DecimalValue
        
        Private quantityField As DecimalValue
        
        Private reasonCodeField As StringValue
        
        Private receiptNbrField As StringValue
        
        Private scrapActionField As StringValue
        
        Private shiftField As StringValue
        
        Private startTimeField As DateTimeValue
        
        Private subitemField As StringValue
        
        ''' <summary>
        ''' Like allocationsField, this stores the caller's array reference without copying it.
        ''' </summary>
        Private transactionAttributesField() As LaborEntryTranAttributes
        
        Private uOMField As StringValue
        
        Private warehouseField As StringValue
        
        ''' <summary>
        ''' XmlArrayAttribute writes a wrapper element named Allocations with one child per item,
        ''' named LaborEntryDetailAllocation by default. With IsNullable true, Nothing produces a
        ''' nil Allocations element, while a zero-length array produces an empty wrapper, and
        ''' reading an empty wrapper back gives a zero-length array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Allocations() As LaborEntryDetailAllocation()
            Get
                ' Returns the stored array itself. Replacing an element or changing an item's
                ' properties alters this object without calling the setter, so
                ' RaisePropertyChanged("Allocations") runs only when a whole array is assigned.
                Return Me.allocationsField
            End Get
            Set
                ' The assignment keeps the caller's reference, so later changes the caller makes
                ' to that same array are visible through this property.
                Me.allocationsField = value
                Me.RaisePropertyChanged("Allocations")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property EmployeeID() As StringValue
            Get
                Return Me.employeeIDField
            End Get
            Set
                Me.employeeIDField = value
                Me.RaisePropertyChanged("EmployeeID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property EndTime() As DateTimeValue
            Get
                Return Me.endTimeField
            End Get
            Set
                Me.endTimeField = value
                Me.RaisePropertyChanged("EndTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property
        
        ''' <summary>
        ''' GLBatchLineNbr (Order 4) comes before GLBatchNbr (Order 5) because "glbatchl" sorts
        ''' before "glbatchn".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property GLBatchLineNbr() As IntValue
            Get
                Return Me.gLBatchLineNbrField
            End Get
            Set
                Me.gLBatchLineNbrField = value
                Me.RaisePropertyChanged("GLBatchLineNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property GLBatchNbr() As StringValue
            Get
                Return Me.gLBatchNbrField
            End Get
            Set
                Me.gLBatchNbrField = value
                Me.RaisePropertyChanged("GLBatchNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property INDocType() As StringValue
            Get
                Return Me.iNDocTypeField
            End Get
            Set
                Me.iNDocTypeField = value
                Me.RaisePropertyChanged("INDocType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property INLineNbr() As IntValue
            Get
                Return Me.iNLineNbrField
            End Get
            Set
                Me.iNLineNbrField = value
                Me.RaisePropertyChanged("INLineNbr")
            End Set
        End Property
        
        ''' <summary>
        ''' INRefNbr at Order 8 precedes InventoryID at Order 9, since comparing without case gives
        ''' "inr" before "inv".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property INRefNbr() As StringValue
            Get
                Return Me.iNRefNbrField
            End Get
            Set
                Me.iNRefNbrField = value
                Me.RaisePropertyChanged("INRefNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property LaborAmount() As DecimalValue
            Get
                Return Me.laborAmountField
            End Get
            Set
                Me.laborAmountField = value
                Me.RaisePropertyChanged("LaborAmount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property LaborCode() As StringValue
            Get
                Return Me.laborCodeField
            End Get
            Set
                Me.laborCodeField = value
                Me.RaisePropertyChanged("LaborCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property LaborRate() As DecimalValue
            Get
                Return Me.laborRateField
            End Get
            Set
                Me.laborRateField = value
                Me.RaisePropertyChanged("LaborRate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property LaborTime() As StringValue
            Get
                Return Me.laborTimeField
            End Get
            Set
                Me.laborTimeField = value
                Me.RaisePropertyChanged("LaborTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>  _
        Public Property LaborType() As StringValue
            Get
                Return Me.laborTypeField
            End Get
            Set
                Me.laborTypeField = value
                Me.RaisePropertyChanged("LaborType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>  _
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>  _
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set
                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>  _
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=19)>  _
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=20)>  _
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property
        
        ''' <summary>
        ''' QtyisScrap gets Order 21, ahead of QtyScrapped at 22, because the comparison ignores
        ''' case ("qtyis" before "qtysc"). A case-sensitive ordinal sort would swap them, because
        ''' "S" sorts before "i", so keep these numbers if members are re-sorted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=21)>  _
        Public Property QtyisScrap() As BooleanValue
            Get
                Return Me.qtyisScrapField
            End Get
            Set
                Me.qtyisScrapField = value
                Me.RaisePropertyChanged("QtyisScrap")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=22)>  _
        Public Property QtyScrapped() As DecimalValue
            Get
                Return Me.qtyScrappedField
            End Get
            Set
                Me.qtyScrappedField = value
                Me.RaisePropertyChanged("QtyScrapped")
            End Set
        End Property
        
        ''' <summary>
        ''' Quantity at Order 23 follows QtyScrapped because "qty" sorts before "qua" at the second
        ''' letter.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=23)>  _
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=24)>  _
        Public Property ReasonCode() As StringValue
            Get
                Return Me.reasonCodeField
            End Get
            Set
                Me.reasonCodeField = value
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=25)>  _
        Public Property ReceiptNbr() As StringValue
            Get
                Return Me.receiptNbrField
            End Get
            Set
                Me.receiptNbrField = value
                Me.RaisePropertyChanged("ReceiptNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=26)>  _
        Public Property ScrapAction() As StringValue
            Get
                Return Me.scrapActionField
            End Get
            Set
                Me.scrapActionField = value
                Me.RaisePropertyChanged("ScrapAction")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=27)>  _
        Public Property Shift() As StringValue
            Get
                Return Me.shiftField
            End Get
            Set
                Me.shiftField = value
                Me.RaisePropertyChanged("Shift")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=28)>  _
        Public Property StartTime() As DateTimeValue
            Get
                Return Me.startTimeField
            End Get
            Set
                Me.startTimeField = value
                Me.RaisePropertyChanged("StartTime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=29)>  _
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property
        
        ''' <summary>
        ''' TransactionAttributes serializes like Allocations: a wrapper element with one
        ''' LaborEntryTranAttributes child per array item. Nothing and an empty array remain
        ''' distinguishable on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=30)>  _
        Public Property TransactionAttributes() As LaborEntryTranAttributes()
            Get
                ' The same array instance is returned, so mutating its items does not trigger
                ' RaisePropertyChanged("TransactionAttributes").
                Return Me.transactionAttributesField
            End Get
            Set
                Me.transactionAttributesField = value
                Me.RaisePropertyChanged("TransactionAttributes")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=31)>  _
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property
        
        ''' <summary>
        ''' Warehouse is the last element (Order 32), which makes 33 ordered members in total,
        ''' counting from Allocations at Order 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=32)>  _
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ItemWhereUsedRow is a flat row with 18 members (Order 0 to 17). The item's own identifiers
    ''' and the parent's identifiers (ParentInventoryID, ParentItemClass, ParentSubitem, ParentDesc)
    ''' sit side by side in one record instead of as a nested object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class ItemWhereUsedRow
        Inherits Entity
        
        Private batchSizeField As DecimalValue
        
        Private bOMIDField As StringValue
        
        Private descriptionField As StringValue
        
        Private inventoryIDField As StringValue
        
        Private itemClassField As StringValue
        
        ''' <summary>
        ''' Level is an IntValue here, unlike the StringValue Level in the two attribute-detail
        ''' classes.
        ''' </summary>
        Private levelField As IntValue
        
        Private parentDescField As StringValue
        
        Private parentInventoryIDField As StringValue
        
        Private parentItemClassField As StringValue
        
        Private parentSubitemField As StringValue
        
        ''' <summary>
        ''' QtyRequired and BatchSize are stored separately. No ratio or per-unit value is computed
        ''' in this class.
        ''' </summary>
        Private qtyRequiredField As DecimalValue
        
        Private revisionField As StringValue
        
        Private sequenceField As IntValue
        
        Private sourceField As StringValue
        
        Private stockItemField As BooleanValue
        
        Private subitemField As StringValue
        
        Private uOMField As StringValue
        
        Private warehouseField As StringValue
        
        ''' <summary>
        ''' BatchSize takes Order 0 and BOMID takes Order 1, since "batchsize" precedes "bomid" when
        ''' case is ignored ("a" before "o").
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property BatchSize() As DecimalValue
            Get
                Return Me.batchSizeField
            End Get
            Set
                Me.batchSizeField = value
                Me.RaisePropertyChanged("BatchSize")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property BOMID() As StringValue
            Get
                Return Me.bOMIDField
            End Get
            Set
                Me.bOMIDField = value
                Me.RaisePropertyChanged("BOMID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property ItemClass() As StringValue
            Get
                Return Me.itemClassField
            End Get
            Set
                Me.itemClassField = value
                Me.RaisePropertyChanged("ItemClass")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Level() As IntValue
            Get
                Return Me.levelField
            End Get
            Set
                Me.levelField = value
                Me.RaisePropertyChanged("Level")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property ParentDesc() As StringValue
            Get
                Return Me.parentDescField
            End Get
            Set
                Me.parentDescField = value
                Me.RaisePropertyChanged("ParentDesc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property ParentInventoryID() As StringValue
            Get
                Return Me.parentInventoryIDField
            End Get
            Set
                Me.parentInventoryIDField = value
                Me.RaisePropertyChanged("ParentInventoryID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property ParentItemClass() As StringValue
            Get
                Return Me.parentItemClassField
            End Get
            Set
                Me.parentItemClassField = value
                Me.RaisePropertyChanged("ParentItemClass")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property ParentSubitem() As StringValue
            Get
                Return Me.parentSubitemField
            End Get
            Set
                Me.parentSubitemField = value
                Me.RaisePropertyChanged("ParentSubitem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property QtyRequired() As DecimalValue
            Get
                Return Me.qtyRequiredField
            End Get
            Set
                Me.qtyRequiredField = value
                Me.RaisePropertyChanged("QtyRequired")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property Revision() As StringValue
            Get
                Return Me.revisionField
            End Get
            Set
                Me.revisionField = value
                Me.RaisePropertyChanged("Revision")
            End Set
        End Property
        
        ''' <summary>
        ''' Sequence is an integer like Level. Neither is validated for range or uniqueness here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>  _
        Public Property Sequence() As IntValue
            Get
                Return Me.sequenceField
            End Get
            Set
                Me.sequenceField = value
                Me.RaisePropertyChanged("Sequence")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property Source() As StringValue
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
                Me.RaisePropertyChanged("Source")
            End Set
        End Property
        
        ''' <summary>
        ''' StockItem is a BooleanValue; an unset value is serialized as nil rather than false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>  _
        Public Property StockItem() As BooleanValue
            Get
                Return Me.stockItemField
            End Get
            Set
                Me.stockItemField = value
                Me.RaisePropertyChanged("StockItem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>  _
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>  _
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>  _
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' AttributeDetail has 11 members with Order 0 to 10. It overlaps OrderAttributeDetail on
    ''' AttributeID, Description, Enabled, Label, Level, LineNbr and TransactionRequired. It adds
    ''' AttributeBOMID, DefaultValue, OperNbr and OrderFunction, and lacks Value, Source and
    ''' OperationNbr.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThrough(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Public Class AttributeDetail
        Inherits Entity
        
        ''' <summary>
        ''' attributeBOMIDField and attributeIDField are separate values. Setting one leaves the
        ''' other unchanged.
        ''' </summary>
        Private attributeBOMIDField As StringValue
        
        Private attributeIDField As StringValue
        
        Private defaultValueField As StringValue
        
        Private descriptionField As StringValue
        
        Private enabledField As BooleanValue
        
        Private labelField As StringValue
        
        Private levelField As StringValue
        
        Private lineNbrField As IntValue
        
        ''' <summary>
        ''' The element name comes from the property name, so OperNbr here and OperationNbr in
        ''' OrderAttributeDetail are different elements on the wire and do not bind to each other.
        ''' </summary>
        Private operNbrField As StringValue
        
        Private orderFunctionField As StringValue
        
        Private transactionRequiredField As BooleanValue
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property AttributeBOMID() As StringValue
            Get
                Return Me.attributeBOMIDField
            End Get
            Set
                Me.attributeBOMIDField = value
                Me.RaisePropertyChanged("AttributeBOMID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property AttributeID() As StringValue
            Get
                Return Me.attributeIDField
            End Get
            Set
                Me.attributeIDField = value
                Me.RaisePropertyChanged("AttributeID")
            End Set
        End Property
        
        ''' <summary>
        ''' DefaultValue is written at Order 2, between AttributeID and Description. It is not
        ''' copied into any other field by this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property DefaultValue() As StringValue
            Get
                Return Me.defaultValueField
            End Get
            Set
                Me.defaultValueField = value
                Me.RaisePropertyChanged("DefaultValue")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Enabled() As BooleanValue
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
                Me.RaisePropertyChanged("Enabled")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Label() As StringValue
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
                Me.RaisePropertyChanged("Label")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property Level() As StringValue
            Get
                Return Me.levelField
            End Get
            Set
                Me.levelField = value
                Me.RaisePropertyChanged("Level")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property OperNbr() As StringValue
            Get
                Return Me.operNbrField
            End Get
            Set
                Me.operNbrField = value
                Me.RaisePropertyChanged("OperNbr")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property OrderFunction() As StringValue
            Get
                Return Me.orderFunctionField
            End Get
            Set
                Me.orderFunctionField = value
                Me.RaisePropertyChanged("OrderFunction")
            End Set
        End Property
        
        ''' <summary>
        ''' TransactionRequired closes the sequence at Order 10. A new member sorting after it would
        ''' take Order 11, while one sorting earlier requires shifting the later Order values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
        Public Property TransactionRequired() As BooleanValue
            Get
                Return Me.transactionRequiredField
            End Get
            Set
                Me.transactionRequiredField = value
                Me.RaisePropertyChanged("TransactionRequired")
            End Set
        End Property
    End Class
    
End Namespace
