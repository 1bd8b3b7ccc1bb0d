Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace MyOBElsaNo

    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class WipAdjustmentEntryDetail
        Inherits Entity

        ''' <summary>
        ''' One work-in-progress adjustment line in the shape the web service exchanges.
        ''' XmlSerializer writes only the public properties, each as an element named exactly after
        ''' its property, so renaming a property renames the element sent. The private field names
        ''' play no part in that. They do matter for the runtime serialization enabled by
        ''' Serializable, which copies fields. Every field starts as Nothing, so a new instance
        ''' serializes all nineteen elements as nil. During deserialization the serializer assigns
        ''' through the setters, so a change notification fires for every element it reads.
        ''' </summary>
        Private accountField As StringValue

        ''' <summary>
        ''' CostAdj and QtyScrapped are the only two DecimalValue members of this class, and the
        ''' rest hold StringValue or IntValue objects. Each private field is the sole storage behind
        ''' its property, so whatever a setter last received is what the getter returns and what
        ''' XmlSerializer reads through that getter when writing.
        ''' </summary>
        Private costAdjField As DecimalValue

        ''' <summary>
        ''' Renaming a private field leaves the XML unchanged. The Serializable runtime format
        ''' records fields by name, though, so data written under the old name would no longer map
        ''' onto the renamed field when read back.
        ''' </summary>
        Private gLBatchLineNbrField As IntValue

        Private gLBatchNbrField As StringValue

        Private iNDocTypeField As StringValue

        Private iNLineNbrField As IntValue

        Private iNRefNbrField As StringValue

        Private inventoryIDField As StringValue

        ''' <summary>
        ''' Runtime serialization walks every field of the object graph, and every field here holds
        ''' a wrapper object rather than a primitive. Each wrapper's type must therefore itself be
        ''' serializable whenever its field is not Nothing, or serializing the instance throws.
        ''' </summary>
        Private lineNbrField As IntValue

        Private locationField As StringValue

        Private operationNbrField As StringValue

        Private orderTypeField As StringValue

        Private productionNbrField As StringValue

        Private qtyScrappedField As DecimalValue

        Private reasonCodeField As StringValue

        Private subaccountField As StringValue

        Private subitemField As StringValue

        Private tranDescriptionField As StringValue

        ''' <summary>
        ''' Fields are declared in the same sequence as the Order numbers on the properties below,
        ''' but only Order decides the XML sequence. Reordering these declarations changes nothing
        ''' in the output.
        ''' </summary>
        Private warehouseField As StringValue

        ''' <summary>
        ''' Once any member uses Order, XmlSerializer requires an Order on every serialized member
        ''' of the class, and building the serializer throws InvalidOperationException if one is
        ''' missing. The numbers also fix the sequence of elements written and read, here 0 through
        ''' 18. A property added to this partial class in any file needs its own Order, for example
        ''' 19 to be written last.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Account() As StringValue
            Get
                ' The class is marked DebuggerStepThrough, so stepping in the debugger passes
                ' straight over these accessors.
                Return Me.accountField
            End Get
            Set(value As StringValue)
                ' No check is made. Nothing, or any StringValue, is stored as it is, and assigning
                ' Nothing is how a caller clears Account after it was set.
                Me.accountField = value
                ' The notification comes after the assignment, so a handler that reads Account
                ' already sees the new value. The name string must spell the property exactly,
                ' because a handler filtering on "Account" ignores any other text. The old value
                ' is not compared, so assigning the same object again still raises the event.
                Me.RaisePropertyChanged("Account")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=true sends a Nothing value as an element marked xsi:nil instead of leaving
        ''' it out. Clearing CostAdj therefore still sends the element. On reading, a nil element
        ''' sets the property back to Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property CostAdj() As DecimalValue
            Get
                ' No object is created on demand, so on a new instance this returns Nothing. Code
                ' reading through CostAdj must test for Nothing first to avoid a
                ' NullReferenceException.
                Return Me.costAdjField
            End Get
            Set(value As DecimalValue)
                Me.costAdjField = value
                Me.RaisePropertyChanged("CostAdj")
            End Set
        End Property

        ''' <summary>
        ''' Order 2 places GLBatchLineNbr directly after CostAdj and before GLBatchNbr. Swapping the
        ''' two numbers would swap the elements in the XML while the property code stayed the same.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property GLBatchLineNbr() As IntValue
            Get
                Return Me.gLBatchLineNbrField
            End Get
            Set(value As IntValue)
                ' GLBatchLineNbr and GLBatchNbr travel as two independent elements. Setting one
                ' leaves the other as it was, Nothing included.
                Me.gLBatchLineNbrField = value
                ' The assignment comes first, so if anything escapes from the RaisePropertyChanged
                ' call, the new value is already stored and stays stored. The setter has no step
                ' that would undo it.
                Me.RaisePropertyChanged("GLBatchLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property GLBatchNbr() As StringValue
            Get
                Return Me.gLBatchNbrField
            End Get
            Set(value As StringValue)
                Me.gLBatchNbrField = value
                Me.RaisePropertyChanged("GLBatchNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property INDocType() As StringValue
            Get
                Return Me.iNDocTypeField
            End Get
            Set(value As StringValue)
                Me.iNDocTypeField = value
                Me.RaisePropertyChanged("INDocType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property INLineNbr() As IntValue
            Get
                Return Me.iNLineNbrField
            End Get
            Set(value As IntValue)
                ' INDocType, INLineNbr and INRefNbr are set one at a time, and each raises its own
                ' notification. A handler reacting to the first may see the other two still
                ' holding earlier values.
                Me.iNLineNbrField = value
                Me.RaisePropertyChanged("INLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property INRefNbr() As StringValue
            Get
                Return Me.iNRefNbrField
            End Get
            Set(value As StringValue)
                Me.iNRefNbrField = value
                Me.RaisePropertyChanged("INRefNbr")
            End Set
        End Property

        ''' <summary>
        ''' InventoryID is written at Order 7, between INRefNbr and LineNbr. Like every member here,
        ''' it is an independent StringValue and is not checked against Warehouse, Location or
        ''' Subitem.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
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
        ''' LineNbr is one of three IntValue members in this class, with GLBatchLineNbr and
        ''' INLineNbr. Nothing in the class assigns, numbers or increments any of them, so each goes
        ''' out exactly as the caller set it, or as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set(value As IntValue)
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set(value As StringValue)
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set(value As StringValue)
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set(value As StringValue)
                ' OrderType and ProductionNbr are separate StringValue members at Order 11 and 12.
                ' The class does not combine them into one value or check that both are present
                ' before they are written.
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set(value As StringValue)
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property

        ''' <summary>
        ''' QtyScrapped sits at Order 13 and CostAdj at Order 1. A line that sets only QtyScrapped
        ''' still writes CostAdj, as a nil element twelve positions earlier, because every member
        ''' here is nullable and so is written whether or not it holds a value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>
        Public Property QtyScrapped() As DecimalValue
            Get
                Return Me.qtyScrappedField
            End Get
            Set(value As DecimalValue)
                Me.qtyScrappedField = value
                Me.RaisePropertyChanged("QtyScrapped")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>
        Public Property ReasonCode() As StringValue
            Get
                Return Me.reasonCodeField
            End Get
            Set(value As StringValue)
                Me.reasonCodeField = value
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property

        ''' <summary>
        ''' Subaccount and Subitem are neighbours at Order 15 and 16, with names that differ only
        ''' after their first three letters. The strings passed to RaisePropertyChanged are not
        ''' checked by the compiler, so a misspelt one compiles and notifies under the wrong name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>
        Public Property Subaccount() As StringValue
            Get
                Return Me.subaccountField
            End Get
            Set(value As StringValue)
                Me.subaccountField = value
                Me.RaisePropertyChanged("Subaccount")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>
        Public Property TranDescription() As StringValue
            Get
                Return Me.tranDescriptionField
            End Get
            Set(value As StringValue)
                Me.tranDescriptionField = value
                Me.RaisePropertyChanged("TranDescription")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set(value As StringValue)
                ' Worked case: a new instance with only Account and Warehouse assigned writes
                ' nineteen elements. Account comes first at Order 0 and Warehouse last at Order
                ' 18, and the seventeen in between are all nil.
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class DisassemblyEntryAllocation
        Inherits Entity

        ''' <summary>
        ''' Same eight members in the same order as DisassemblyEntryMaterialAllocation, but a
        ''' distinct type. Its XML type name comes from its own class name, so neither can stand in
        ''' for the other. An instance of this class cannot be placed in
        ''' DisassemblyEntryMaterial.Allocations.
        ''' </summary>
        Private expirationDateField As DateTimeValue

        ''' <summary>
        ''' All eight classes in this namespace block declare the same XmlType namespace. Within it
        ''' they are told apart only by their type names, which come from the class names, so
        ''' renaming this class changes its XML type name.
        ''' </summary>
        Private lineNbrField As IntValue

        Private locationField As StringValue

        ''' <summary>
        ''' lotSerialNbrField and expirationDateField are stored separately. Setting one never
        ''' requires, fills or clears the other, so either may go out nil while the other has
        ''' content.
        ''' </summary>
        Private lotSerialNbrField As StringValue

        ''' <summary>
        ''' quantityField is the only DecimalValue here. No conversion involves uOMField, so a
        ''' quantity is sent alongside whatever UOM was last assigned, or beside a nil UOM if none
        ''' was.
        ''' </summary>
        Private quantityField As DecimalValue

        Private splitLineNbrField As IntValue

        Private subitemField As StringValue

        Private uOMField As StringValue

        ''' <summary>
        ''' Order runs 0 through 7, with ExpirationDate written first and UOM last. Changing any
        ''' number changes the sequence of elements written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property ExpirationDate() As DateTimeValue
            Get
                ' Returns the stored DateTimeValue unchanged. This class applies no time zone or
                ' calendar adjustment, either when handing the value out or when XmlSerializer
                ' writes it.
                Return Me.expirationDateField
            End Get
            Set(value As DateTimeValue)
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set(value As IntValue)
                ' LineNbr and SplitLineNbr are both IntValue but unrelated in this class.
                ' Assigning LineNbr leaves SplitLineNbr as it was, and no pairing of the two is
                ' checked.
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set(value As StringValue)
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set(value As StringValue)
                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set(value As DecimalValue)
                ' The setter does not look inside the DecimalValue. A negative or zero quantity,
                ' if the object carries one, is stored and later written unchanged.
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property SplitLineNbr() As IntValue
            Get
                Return Me.splitLineNbrField
            End Get
            Set(value As IntValue)
                Me.splitLineNbrField = value
                Me.RaisePropertyChanged("SplitLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set(value As StringValue)
                ' UOM is written last, at Order 7. This class and
                ' DisassemblyEntryMaterialAllocation are unrelated types with matching members, so
                ' moving data between them takes eight separate assignments, and each one raises
                ' its own notification on the target.
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class DisassemblyEntryAttribute
        Inherits Entity

        ''' <summary>
        ''' Attribute and AttributeID are separate elements at Order 0 and 1. LineNbr,
        ''' ProdAttributeLineNbr and TranLineNbr are three independent integers, and this class
        ''' derives none from another. Order runs 0 through 7.
        ''' </summary>
        Private attributeField As StringValue

        ''' <summary>
        ''' attributeField and attributeIDField have near-identical names but back separate
        ''' properties and separate elements. A value assigned through the wrong one goes out under
        ''' the other element name.
        ''' </summary>
        Private attributeIDField As StringValue

        Private descriptionField As StringValue

        Private lineNbrField As IntValue

        Private prodAttributeLineNbrField As IntValue

        ''' <summary>
        ''' requiredField is the only BooleanValue in this class, and nothing here enforces it. An
        ''' instance with Required assigned and Value left Nothing is stored and written like any
        ''' other, with Value as a nil element.
        ''' </summary>
        Private requiredField As BooleanValue

        Private tranLineNbrField As IntValue

        Private valueField As StringValue

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Attribute() As StringValue
            Get
                Return Me.attributeField
            End Get
            Set(value As StringValue)
                Me.attributeField = value
                Me.RaisePropertyChanged("Attribute")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property AttributeID() As StringValue
            Get
                Return Me.attributeIDField
            End Get
            Set(value As StringValue)
                Me.attributeIDField = value
                Me.RaisePropertyChanged("AttributeID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set(value As StringValue)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set(value As IntValue)
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property ProdAttributeLineNbr() As IntValue
            Get
                ' Reads the stored object only. When ProdAttributeLineNbr is Nothing, it is not
                ' derived from LineNbr or TranLineNbr.
                Return Me.prodAttributeLineNbrField
            End Get
            Set(value As IntValue)
                Me.prodAttributeLineNbrField = value
                Me.RaisePropertyChanged("ProdAttributeLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property Required() As BooleanValue
            Get
                Return Me.requiredField
            End Get
            Set(value As BooleanValue)
                Me.requiredField = value
                Me.RaisePropertyChanged("Required")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property TranLineNbr() As IntValue
            Get
                Return Me.tranLineNbrField
            End Get
            Set(value As IntValue)
                Me.tranLineNbrField = value
                Me.RaisePropertyChanged("TranLineNbr")
            End Set
        End Property

        ''' <summary>
        ''' Value is written last, at Order 7, after the three line-number elements and Required.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property Value() As StringValue
            Get
                Return Me.valueField
            End Get
            Set(value As StringValue)
                ' VB names are case-insensitive. Inside this setter, value resolves to the
                ' parameter and not to the Value property, so the field receives the incoming
                ' StringValue. The Me. prefix keeps the field reference unambiguous.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class DisassemblyEntryMaterialAllocation
        Inherits Entity

        ''' <summary>
        ''' Item type of DisassemblyEntryMaterial.Allocations. Each array entry becomes an element
        ''' of this type name holding the eight children below, Order 0 through 7.
        ''' </summary>
        Private expirationDateField As DateTimeValue

        ''' <summary>
        ''' Every field name and type here matches DisassemblyEntryAllocation, yet each class keeps
        ''' its own fields. An assignment on one type is never seen on the other.
        ''' </summary>
        Private lineNbrField As IntValue

        Private locationField As StringValue

        Private lotSerialNbrField As StringValue

        Private quantityField As DecimalValue

        Private splitLineNbrField As IntValue

        Private subitemField As StringValue

        Private uOMField As StringValue

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property ExpirationDate() As DateTimeValue
            Get
                ' Each entry in a material's Allocations array is a separate instance with its own
                ' fields. Reading ExpirationDate here gives this allocation's value only, never
                ' the parent material's own ExpirationDate.
                Return Me.expirationDateField
            End Get
            Set(value As DateTimeValue)
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set(value As IntValue)
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set(value As StringValue)
                Me.locationField = value
                ' An allocation's Location is independent of the parent material's Location. Each
                ' allocation may hold its own value, and the material does not copy its Location
                ' down.
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set(value As StringValue)
                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set(value As DecimalValue)
                ' No class here sums allocation quantities or compares them with
                ' DisassemblyEntryMaterial.Quantity. A material of 5 with two allocations of 2
                ' each is stored and written exactly as given.
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property SplitLineNbr() As IntValue
            Get
                Return Me.splitLineNbrField
            End Get
            Set(value As IntValue)
                Me.splitLineNbrField = value
                Me.RaisePropertyChanged("SplitLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set(value As StringValue)
                ' UOM here is separate from the parent material's UOM. The material does not copy
                ' its unit into its allocations when either is set.
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class DisassemblyEntryMaterial
        Inherits Entity

        ''' <summary>
        ''' A disassembled material line with twenty-four elements, Order 0 through 23, and
        ''' Allocations as its only collection. ExtCost, UnitCost and Quantity are stored
        ''' independently, and setting Quantity does not recompute ExtCost. For 4 units at 2.50, the
        ''' caller must supply the 10.00 itself.
        ''' </summary>
        Private allocationsField() As DisassemblyEntryMaterialAllocation

        ''' <summary>
        ''' Apart from allocationsField, which is the only array, every field below holds a single
        ''' wrapper object.
        ''' </summary>
        Private descriptionField As StringValue

        Private expirationDateField As DateTimeValue

        Private extCostField As DecimalValue

        Private gLBatchLineNbrField As IntValue

        Private gLBatchNbrField As StringValue

        Private iNDocTypeField As StringValue

        Private iNLineNbrField As IntValue

        Private iNRefNbrField As StringValue

        Private inventoryIDField As StringValue

        Private lineNbrField As IntValue

        Private locationField As StringValue

        Private lotSerialNbrField As StringValue

        Private materialLineNbrField As IntValue

        Private operationNbrField As StringValue

        Private parentLotSerialNbrField As StringValue

        ''' <summary>
        ''' qtyisScrapField is a BooleanValue stored apart from reasonCodeField and quantityField.
        ''' Marking the quantity as scrap neither requires nor fills a reason code in this class.
        ''' </summary>
        Private qtyisScrapField As BooleanValue

        Private quantityField As DecimalValue

        Private reasonCodeField As StringValue

        Private subitemField As StringValue

        Private tranTypeField As StringValue

        Private unitCostField As DecimalValue

        Private uOMField As StringValue

        ''' <summary>
        ''' There are twenty-four fields, one per property. Runtime serialization of this object
        ''' follows allocationsField into the array and into each allocation in it, so all the
        ''' allocations are captured along with the material.
        ''' </summary>
        Private warehouseField As StringValue

        ''' <summary>
        ''' XmlArray writes an Allocations wrapper with one child per entry. No XmlArrayItem
        ''' overrides the child name, so each child is named after the item type,
        ''' DisassemblyEntryMaterialAllocation. With IsNullable, Nothing goes out as a nil wrapper
        ''' and an empty array as an empty wrapper, so the receiver can tell them apart. Order 0
        ''' puts this array ahead of every scalar element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>
        Public Property Allocations() As DisassemblyEntryMaterialAllocation()
            Get
                ' Returns the stored array itself, not a copy, so writing into one of its slots
                ' changes what this object will serialize next. On a new instance the result is
                ' Nothing, and indexing it throws NullReferenceException.
                Return Me.allocationsField
            End Get
            Set(value() As DisassemblyEntryMaterialAllocation)
                ' Only the array reference is stored. Replacing an element inside the array, or
                ' editing an allocation's own properties, raises nothing on this object. Only
                ' assigning a new array here raises the event.
                Me.allocationsField = value
                ' VB arrays have a fixed length. Adding an allocation therefore means building a
                ' longer array, for example with ReDim Preserve on a local variable, and assigning
                ' it back through this setter.
                Me.RaisePropertyChanged("Allocations")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set(value As StringValue)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set(value As DateTimeValue)
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property ExtCost() As DecimalValue
            Get
                Return Me.extCostField
            End Get
            Set(value As DecimalValue)
                ' ExtCost is not reconciled with the other two values either. With Quantity 4,
                ' UnitCost 2.50 and ExtCost assigned 9.00, all three are stored and written as
                ' given.
                Me.extCostField = value
                Me.RaisePropertyChanged("ExtCost")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property GLBatchLineNbr() As IntValue
            Get
                Return Me.gLBatchLineNbrField
            End Get
            Set(value As IntValue)
                Me.gLBatchLineNbrField = value
                Me.RaisePropertyChanged("GLBatchLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property GLBatchNbr() As StringValue
            Get
                Return Me.gLBatchNbrField
            End Get
            Set(value As StringValue)
                Me.gLBatchNbrField = value
                Me.RaisePropertyChanged("GLBatchNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property INDocType() As StringValue
            Get
                Return Me.iNDocTypeField
            End Get
            Set(value As StringValue)
                Me.iNDocTypeField = value
                Me.RaisePropertyChanged("INDocType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property INLineNbr() As IntValue
            Get
                Return Me.iNLineNbrField
            End Get
            Set(value As IntValue)
                Me.iNLineNbrField = value
                Me.RaisePropertyChanged("INLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>
        Public Property INRefNbr() As StringValue
            Get
                Return Me.iNRefNbrField
            End Get
            Set(value As StringValue)
                Me.iNRefNbrField = value
                Me.RaisePropertyChanged("INRefNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set(value As StringValue)
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set(value As IntValue)
                ' LineNbr at Order 10 and MaterialLineNbr at Order 13 are separate IntValue
                ' members. Assigning one never fills or checks the other.
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set(value As StringValue)
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set(value As StringValue)
                ' LotSerialNbr and ParentLotSerialNbr are independent strings. Neither is copied
                ' to or from the LotSerialNbr of any allocation in the Allocations array.
                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>
        Public Property MaterialLineNbr() As IntValue
            Get
                Return Me.materialLineNbrField
            End Get
            Set(value As IntValue)
                Me.materialLineNbrField = value
                Me.RaisePropertyChanged("MaterialLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set(value As StringValue)
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>
        Public Property ParentLotSerialNbr() As StringValue
            Get
                Return Me.parentLotSerialNbrField
            End Get
            Set(value As StringValue)
                Me.parentLotSerialNbrField = value
                Me.RaisePropertyChanged("ParentLotSerialNbr")
            End Set
        End Property

        ''' <summary>
        ''' XML names are case-sensitive, so the element is QtyisScrap exactly, lowercase i
        ''' included. A property renamed to other casing would produce a different element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>
        Public Property QtyisScrap() As BooleanValue
            Get
                Return Me.qtyisScrapField
            End Get
            Set(value As BooleanValue)
                Me.qtyisScrapField = value
                ' The notification string keeps the same lower-case i as the property. A handler
                ' that compares names case-sensitively against QtyIsScrap would never match it.
                Me.RaisePropertyChanged("QtyisScrap")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set(value As DecimalValue)
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>
        Public Property ReasonCode() As StringValue
            Get
                Return Me.reasonCodeField
            End Get
            Set(value As StringValue)
                Me.reasonCodeField = value
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=19)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=20)>
        Public Property TranType() As StringValue
            Get
                Return Me.tranTypeField
            End Get
            Set(value As StringValue)
                Me.tranTypeField = value
                Me.RaisePropertyChanged("TranType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=21)>
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set(value As DecimalValue)
                Me.unitCostField = value
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=22)>
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set(value As StringValue)
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=23)>
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set(value As StringValue)
                ' Warehouse is written last, at Order 23. It is not pushed down to the
                ' allocations, whose members include Location but no Warehouse.
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class MaterialDetail
        Inherits Entity

        ''' <summary>
        ''' A bill-of-material material line with twenty-one elements, Order 0 through 20.
        ''' QtyRequired, BatchSize and ScrapFactor are independent decimals, and nothing here
        ''' derives one from another. EffectiveDate and ExpirationDate are not checked against each
        ''' other either.
        ''' </summary>
        Private backflushField As BooleanValue

        ''' <summary>
        ''' batchSizeField and qtyRequiredField hold separate DecimalValue objects. With QtyRequired
        ''' 2 and BatchSize 10, the class stores and writes 2 and 10, and no per-unit figure such as
        ''' 0.2 is computed here.
        ''' </summary>
        Private batchSizeField As DecimalValue

        Private bubbleNbrField As StringValue

        Private cmpBOMEffDateField As DateTimeValue

        Private compBOMIDField As StringValue

        Private compBOMRevisionField As StringValue

        Private descriptionField As StringValue

        Private effectiveDateField As DateTimeValue

        Private expirationDateField As DateTimeValue

        Private inventoryIDField As StringValue

        Private lineNbrField As IntValue

        Private lineOrderField As IntValue

        Private locationField As StringValue

        Private materialTypeField As StringValue

        Private phantomRoutingField As StringValue

        Private qtyRequiredField As DecimalValue

        Private scrapFactorField As DecimalValue

        Private subitemField As StringValue

        Private unitCostField As DecimalValue

        Private uOMField As StringValue

        ''' <summary>
        ''' There are twenty-one fields, declared in the same sequence as the Order values 0 through
        ''' 20 on the properties below.
        ''' </summary>
        Private warehouseField As StringValue

        ''' <summary>
        ''' Backflush is the only BooleanValue in MaterialDetail and is written first, at Order 0,
        ''' ahead of BatchSize.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Backflush() As BooleanValue
            Get
                Return Me.backflushField
            End Get
            Set(value As BooleanValue)
                Me.backflushField = value
                Me.RaisePropertyChanged("Backflush")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property BatchSize() As DecimalValue
            Get
                Return Me.batchSizeField
            End Get
            Set(value As DecimalValue)
                ' Zero or Nothing is stored as given. The class never divides by BatchSize, so a
                ' zero batch size raises no error here.
                Me.batchSizeField = value
                Me.RaisePropertyChanged("BatchSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property BubbleNbr() As StringValue
            Get
                Return Me.bubbleNbrField
            End Get
            Set(value As StringValue)
                Me.bubbleNbrField = value
                Me.RaisePropertyChanged("BubbleNbr")
            End Set
        End Property

        ''' <summary>
        ''' The element name is taken verbatim from the property, spelled CmpBOMEffDate and not with
        ''' the CompBOM prefix of the next two members. Any respelling changes what is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property CmpBOMEffDate() As DateTimeValue
            Get
                Return Me.cmpBOMEffDateField
            End Get
            Set(value As DateTimeValue)
                Me.cmpBOMEffDateField = value
                Me.RaisePropertyChanged("CmpBOMEffDate")
            End Set
        End Property

        ''' <summary>
        ''' CmpBOMEffDate, CompBOMID and CompBOMRevision are independent elements at Order 3 to 5.
        ''' Assigning a new CompBOMID leaves any revision or effective date from an earlier
        ''' assignment in place.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property CompBOMID() As StringValue
            Get
                Return Me.compBOMIDField
            End Get
            Set(value As StringValue)
                Me.compBOMIDField = value
                Me.RaisePropertyChanged("CompBOMID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property CompBOMRevision() As StringValue
            Get
                Return Me.compBOMRevisionField
            End Get
            Set(value As StringValue)
                Me.compBOMRevisionField = value
                Me.RaisePropertyChanged("CompBOMRevision")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set(value As StringValue)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property EffectiveDate() As DateTimeValue
            Get
                Return Me.effectiveDateField
            End Get
            Set(value As DateTimeValue)
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("EffectiveDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set(value As DateTimeValue)
                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set(value As StringValue)
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set(value As IntValue)
                Me.lineNbrField = value
                ' LineNbr and LineOrder are separate integers, and this class does not tie the
                ' written sequence to either.
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>
        Public Property LineOrder() As IntValue
            Get
                Return Me.lineOrderField
            End Get
            Set(value As IntValue)
                Me.lineOrderField = value
                Me.RaisePropertyChanged("LineOrder")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set(value As StringValue)
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>
        Public Property MaterialType() As StringValue
            Get
                Return Me.materialTypeField
            End Get
            Set(value As StringValue)
                ' MaterialType and PhantomRouting are free-text StringValue members. The class
                ' keeps no list of allowed values and accepts any text or Nothing.
                Me.materialTypeField = value
                Me.RaisePropertyChanged("MaterialType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>
        Public Property PhantomRouting() As StringValue
            Get
                Return Me.phantomRoutingField
            End Get
            Set(value As StringValue)
                Me.phantomRoutingField = value
                Me.RaisePropertyChanged("PhantomRouting")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>
        Public Property QtyRequired() As DecimalValue
            Get
                Return Me.qtyRequiredField
            End Get
            Set(value As DecimalValue)
                Me.qtyRequiredField = value
                Me.RaisePropertyChanged("QtyRequired")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>
        Public Property ScrapFactor() As DecimalValue
            Get
                Return Me.scrapFactorField
            End Get
            Set(value As DecimalValue)
                Me.scrapFactorField = value
                ' Nothing is sent as a nil element. The receiver sees that differently from any
                ' DecimalValue object, including one meant to carry zero.
                Me.RaisePropertyChanged("ScrapFactor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set(value As StringValue)
                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set(value As DecimalValue)
                ' UnitCost here has the same name and type as DisassemblyEntryMaterial.UnitCost,
                ' but the two classes share no state. Setting one never affects the other.
                Me.unitCostField = value
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=19)>
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set(value As StringValue)
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=20)>
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set(value As StringValue)
                Me.warehouseField = value
                ' Warehouse and Location are independent. Changing Warehouse does not clear
                ' Location.
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class BomOverheadDetail
        Inherits Entity

        ''' <summary>
        ''' Four elements, Order 0 through 3. Type is a plain StringValue, so any text passes
        ''' through this class unchecked.
        ''' </summary>
        Private descriptionField As StringValue

        Private factorField As DecimalValue

        Private overheadIDField As StringValue

        Private typeField As StringValue

        ''' <summary>
        ''' All four members are nullable, so a BomOverheadDetail writes exactly four children,
        ''' Description first. Each member left Nothing appears as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set(value As StringValue)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property Factor() As DecimalValue
            Get
                Return Me.factorField
            End Get
            Set(value As DecimalValue)
                ' Stored as given. This class applies no range or sign check to Factor.
                Me.factorField = value
                Me.RaisePropertyChanged("Factor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property OverheadID() As StringValue
            Get
                Return Me.overheadIDField
            End Get
            Set(value As StringValue)
                ' OverheadID is stored without any check against Description or Type. A line with
                ' an OverheadID and no Description still writes Description, as nil.
                Me.overheadIDField = value
                Me.RaisePropertyChanged("OverheadID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property Type() As StringValue
            Get
                Return Me.typeField
            End Get
            Set(value As StringValue)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
    End Class


    <System.Serializable(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThrough(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(
         Namespace:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Partial Public Class StepDetail
        Inherits Entity

        ''' <summary>
        ''' Single element Descr at Order 0. A second member added here must also carry an Order,
        ''' because the rule applies as soon as any one member has it.
        ''' </summary>
        Private descrField As StringValue

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Descr() As StringValue
            Get
                ' Returns Nothing until Descr is assigned. Because the element is nullable, a
                ' fresh StepDetail serializes with one nil Descr child.
                Return Me.descrField
            End Get
            Set(value As StringValue)
                ' Nothing is accepted and stored here, which is how a caller clears Descr.
                Me.descrField = value
                ' The name passed is "Descr", matching this property, and not "Description" as
                ' used by the other classes.
                Me.RaisePropertyChanged("Descr")
            End Set
        End Property

    End Class

End Namespace
