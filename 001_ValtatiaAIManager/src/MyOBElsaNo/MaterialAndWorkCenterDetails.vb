' Declares the XML data records for manufacturing entities: tool, material entry and allocation,
' machine, work center overhead, shift, where-used and order material lines. XmlSerializer reads
' and writes these records. Each class derives from Entity and keeps one private wrapper-typed
' field per public property. Every setter stores the value and then calls Entity's
' RaisePropertyChanged with that property's own name. XmlSerializer maps each property to an
' element in the namespace fixed by XmlTypeAttribute, written in the sequence its Order argument
' gives. MaterialEntryDetail is the only class that nests another, holding an array of
' MaterialEntryDetailAllocation items. No class shares state with another, and none needs a call
' order beyond assigning properties before serializing.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace MyOBElsaNo

    ''' <summary>
    ''' Four wrapper-typed values, written as elements with Order 0 to 3.
    ''' DebuggerStepThroughAttribute makes the debugger step over these one-line accessors, so put
    ''' breakpoints in the calling code instead. Within this file no other class refers to
    ''' ToolDetail.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class ToolDetail
        Inherits Entity

        ''' <summary>
        ''' Backing store for Description. SerializableAttribute-based runtime serialization works
        ''' on private fields, so renaming a field changes that format, even though the XML element
        ''' name comes from the property.
        ''' </summary>
        Private descriptionField As StringValue

        Private qtyRequiredField As DecimalValue

        Private toolIDField As StringValue

        Private unitCostField As DecimalValue

        ''' <summary>
        ''' IsNullable:=true makes XmlSerializer write a Nothing value as an element marked
        ''' xsi:nil="true" rather than leaving it out, and read such an element back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set

                Me.descriptionField = value
                ' The notification fires after the store, so a handler that reads Description sees
                ' the new value. Because there is no equality check, assigning the value already
                ' held still raises it.
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        ''' <summary>
        ''' In every class here the Order values follow the case-insensitive alphabetical order of
        ''' the property names. Once any member carries Order, XmlSerializer requires it on all
        ''' serialized members, so a new property needs its own Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property QtyRequired() As DecimalValue
            Get
                Return Me.qtyRequiredField
            End Get
            Set

                Me.qtyRequiredField = value
                Me.RaisePropertyChanged("QtyRequired")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property ToolID() As StringValue
            Get
                Return Me.toolIDField
            End Get
            Set

                Me.toolIDField = value
                Me.RaisePropertyChanged("ToolID")
            End Set
        End Property

        ''' <summary>
        ''' QtyRequired and UnitCost are stored independently. Nothing in this class multiplies
        ''' them, so any cost total must be formed by the caller.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set

                Me.unitCostField = value
                ' The string passed must match the property name exactly. After a rename,
                ' listeners would otherwise be told of a property that no longer exists.
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Eight values, Order 0 to 7. Seven of them share name and wrapper type with members of
    ''' MaterialEntryDetail; SplitLineNbr is the only one unique to this class. Within this file,
    ''' instances are referenced only as items of MaterialEntryDetail.Allocations.
    ''' DesignerCategoryAttribute("code") makes the IDE open the class in the code view rather than
    ''' a designer.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class MaterialEntryDetailAllocation
        Inherits Entity

        Private expirationDateField As DateTimeValue

        Private inventoryIDField As StringValue

        Private locationField As StringValue

        Private lotSerialNbrField As StringValue

        Private quantityField As DecimalValue

        ''' <summary>
        ''' SplitLineNbr is the only IntValue in this class; all other values are string, decimal or
        ''' date wrappers.
        ''' </summary>
        Private splitLineNbrField As IntValue

        Private subitemField As StringValue

        Private uOMField As StringValue

        ''' <summary>
        ''' No ElementName is given, so the element name is the property name itself. Renaming
        ''' ExpirationDate renames the element the service receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set

                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set

                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set

                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set

                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property

        ''' <summary>
        ''' Quantity sits at Order 4, between LotSerialNbr and SplitLineNbr, because of the
        ''' alphabetical numbering rather than any grouping of related values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set

                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property SplitLineNbr() As IntValue
            Get
                Return Me.splitLineNbrField
            End Get
            Set

                Me.splitLineNbrField = value
                ' Every setter in this class follows the same store-then-notify order, and none
                ' validates its input, so Nothing is accepted and reported like any other value.
                Me.RaisePropertyChanged("SplitLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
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
        ''' UOM takes the last Order, 7, because "uom" sorts after "subitem". A member added
        ''' alphabetically between them would force UOM to be renumbered.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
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
    ''' The largest material record here, with 24 elements numbered 0 to 23. Allocations at Order 0
    ''' is the one collection member, so its items are written before any scalar value of the line.
    ''' The other 23 members are flat wrapper values.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class MaterialEntryDetail
        Inherits Entity

        ''' <summary>
        ''' Holds whatever array reference was assigned, and Nothing until one is. The class never
        ''' copies, resizes or inspects it.
        ''' </summary>
        Private allocationsField As MaterialEntryDetailAllocation()

        Private byproductField As BooleanValue

        Private descriptionField As StringValue

        Private expirationDateField As DateTimeValue

        ''' <summary>
        ''' ExtCost is a stored value, not computed here from Quantity and UnitCost. If the three
        ''' must agree, the caller has to set all of them.
        ''' </summary>
        Private extCostField As DecimalValue

        ''' <summary>
        ''' GLBatchLineNbr and GLBatchNbr form a pair of an IntValue and a StringValue, as do
        ''' INLineNbr and INRefNbr. Each half is assigned and serialized on its own.
        ''' </summary>
        Private gLBatchLineNbrField As IntValue

        Private gLBatchNbrField As StringValue

        Private iNDocTypeField As StringValue

        Private iNLineNbrField As IntValue

        Private iNRefNbrField As StringValue

        Private inventoryIDField As StringValue

        Private lineNbrField As IntValue

        Private locationField As StringValue

        Private lotSerialNbrField As StringValue

        Private materialLineIDField As IntValue

        Private operationNbrField As StringValue

        Private orderTypeField As StringValue

        Private parentLotSerialNbrField As StringValue

        Private productionNbrField As StringValue

        Private quantityField As DecimalValue

        Private subitemField As StringValue

        Private unitCostField As DecimalValue

        Private uOMField As StringValue

        Private warehouseField As StringValue

        ''' <summary>
        ''' XmlArrayAttribute writes an Allocations wrapper element with one child per item. With no
        ''' XmlArrayItemAttribute, each child is named after its type,
        ''' MaterialEntryDetailAllocation. Because IsNullable is set, a Nothing array becomes a nil
        ''' wrapper, while an empty array becomes an empty wrapper with no children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>
        Public Property Allocations() As MaterialEntryDetailAllocation()
            Get
                Return Me.allocationsField
            End Get
            Set

                Me.allocationsField = value
                ' Notification fires only when the whole array is replaced. Changing an element of
                ' the array already held goes around this setter and raises nothing.
                Me.RaisePropertyChanged("Allocations")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property Byproduct() As BooleanValue
            Get
                Return Me.byproductField
            End Get
            Set

                Me.byproductField = value
                Me.RaisePropertyChanged("Byproduct")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set

                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property ExpirationDate() As DateTimeValue
            Get
                Return Me.expirationDateField
            End Get
            Set

                Me.expirationDateField = value
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property ExtCost() As DecimalValue
            Get
                Return Me.extCostField
            End Get
            Set

                Me.extCostField = value
                Me.RaisePropertyChanged("ExtCost")
            End Set
        End Property

        ''' <summary>
        ''' GLBatchLineNbr gets Order 5 and GLBatchNbr Order 6 because "glbatchl" sorts before
        ''' "glbatchn".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property GLBatchLineNbr() As IntValue
            Get
                Return Me.gLBatchLineNbrField
            End Get
            Set

                Me.gLBatchLineNbrField = value
                Me.RaisePropertyChanged("GLBatchLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property GLBatchNbr() As StringValue
            Get
                Return Me.gLBatchNbrField
            End Get
            Set

                Me.gLBatchNbrField = value
                Me.RaisePropertyChanged("GLBatchNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property INDocType() As StringValue
            Get
                Return Me.iNDocTypeField
            End Get
            Set

                Me.iNDocTypeField = value
                Me.RaisePropertyChanged("INDocType")
            End Set
        End Property

        ''' <summary>
        ''' INDocType (7), INLineNbr (8) and INRefNbr (9) are numbered by comparing their fourth
        ''' letters d, l and r, and all of them come before InventoryID (10).
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>
        Public Property INLineNbr() As IntValue
            Get
                Return Me.iNLineNbrField
            End Get
            Set

                Me.iNLineNbrField = value
                Me.RaisePropertyChanged("INLineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>
        Public Property INRefNbr() As StringValue
            Get
                Return Me.iNRefNbrField
            End Get
            Set

                Me.iNRefNbrField = value
                Me.RaisePropertyChanged("INRefNbr")
            End Set
        End Property

        ''' <summary>
        ''' InventoryID follows INRefNbr because, ignoring case, "inv" sorts after "inr". Under an
        ''' ordinal, case-sensitive sort, uppercase N would come first and change nothing here, but
        ''' mixing the two rules elsewhere would reorder elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set

                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set

                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set

                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>
        Public Property LotSerialNbr() As StringValue
            Get
                Return Me.lotSerialNbrField
            End Get
            Set

                Me.lotSerialNbrField = value
                Me.RaisePropertyChanged("LotSerialNbr")
            End Set
        End Property

        ''' <summary>
        ''' MaterialLineID is an IntValue, while LineNbr at Order 11 is also an IntValue. The two
        ''' are separate elements with no link enforced between them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>
        Public Property MaterialLineID() As IntValue
            Get
                Return Me.materialLineIDField
            End Get
            Set

                Me.materialLineIDField = value
                Me.RaisePropertyChanged("MaterialLineID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set

                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set

                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property

        ''' <summary>
        ''' ParentLotSerialNbr is stored separately from LotSerialNbr at Order 13. Setting one never
        ''' touches the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>
        Public Property ParentLotSerialNbr() As StringValue
            Get
                Return Me.parentLotSerialNbrField
            End Get
            Set

                Me.parentLotSerialNbrField = value
                Me.RaisePropertyChanged("ParentLotSerialNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set

                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=19)>
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set

                Me.quantityField = value
                ' Quantity here is a DecimalValue like Allocation.Quantity, but nothing in this
                ' class sums the allocation quantities or compares them with this line's Quantity.
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=20)>
        Public Property Subitem() As StringValue
            Get
                Return Me.subitemField
            End Get
            Set

                Me.subitemField = value
                Me.RaisePropertyChanged("Subitem")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=21)>
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set

                Me.unitCostField = value
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=22)>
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
        ''' Warehouse closes the sequence at Order 23. A new member that sorts after it would take
        ''' Order 24 without renumbering anything else.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=23)>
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
    ''' Five values, Order 0 to 4. MachineOverride is the only BooleanValue, and StandardCost the
    ''' only DecimalValue. These attributes omit the System prefix, yet they name the same
    ''' XmlElementAttribute type used in the classes above.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class MachineDetail
        Inherits Entity

        Private machineAccountField As StringValue

        Private machineIDField As StringValue

        Private machineOverrideField As BooleanValue

        Private machineSubaccountField As StringValue

        ''' <summary>
        ''' StandardCost is a plain stored decimal wrapper. This class derives nothing from it.
        ''' </summary>
        Private standardCostField As DecimalValue

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property MachineAccount() As StringValue
            Get
                Return Me.machineAccountField
            End Get
            Set

                Me.machineAccountField = value
                Me.RaisePropertyChanged("MachineAccount")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property MachineID() As StringValue
            Get
                Return Me.machineIDField
            End Get
            Set

                Me.machineIDField = value
                Me.RaisePropertyChanged("MachineID")
            End Set
        End Property

        ''' <summary>
        ''' A BooleanValue wrapper rather than a Boolean, so the property itself can be Nothing and
        ''' be written as a nil element. It is not forced to False.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property MachineOverride() As BooleanValue
            Get
                Return Me.machineOverrideField
            End Get
            Set

                Me.machineOverrideField = value
                Me.RaisePropertyChanged("MachineOverride")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property MachineSubaccount() As StringValue
            Get
                Return Me.machineSubaccountField
            End Get
            Set

                Me.machineSubaccountField = value
                ' MachineAccount and MachineSubaccount are independent string wrappers. The setter
                ' stores either one without checking the other.
                Me.RaisePropertyChanged("MachineSubaccount")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property StandardCost() As DecimalValue
            Get
                Return Me.standardCostField
            End Get
            Set

                Me.standardCostField = value
                Me.RaisePropertyChanged("StandardCost")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Four values, Order 0 to 3. Factor is the only numeric member, and Description, Overhead and
    ''' Type are string wrappers.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class WorkCenterOverheadDetail
        Inherits Entity

        Private descriptionField As StringValue

        Private factorField As DecimalValue

        Private overheadField As StringValue

        Private typeField As StringValue

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set

                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        ''' <summary>
        ''' Factor is stored as given. Nothing in this class applies it to a cost or checks its
        ''' range, so zero or negative values pass through unchanged.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property Factor() As DecimalValue
            Get
                Return Me.factorField
            End Get
            Set

                Me.factorField = value
                Me.RaisePropertyChanged("Factor")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Overhead() As StringValue
            Get
                Return Me.overheadField
            End Get
            Set

                Me.overheadField = value
                Me.RaisePropertyChanged("Overhead")
            End Set
        End Property

        ''' <summary>
        ''' The property is named Type and its field typeField. The element is written as Type
        ''' because no ElementName overrides it.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property Type() As StringValue
            Get
                Return Me.typeField
            End Get
            Set

                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Eight values, Order 0 to 7: four DecimalValue members (CrewSize, Efficiency, Machines,
    ''' ShiftDiff) and four string wrappers. None is computed from another.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class ShiftDetail
        Inherits Entity

        Private calendarIDField As StringValue

        Private crewSizeField As DecimalValue

        Private diffTypeField As StringValue

        Private efficiencyField As DecimalValue

        Private laborCodeField As StringValue

        ''' <summary>
        ''' Machines is a DecimalValue, so the wrapper type does not restrict it to whole numbers.
        ''' </summary>
        Private machinesField As DecimalValue

        Private shiftField As StringValue

        Private shiftDiffField As DecimalValue

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property CalendarID() As StringValue
            Get
                Return Me.calendarIDField
            End Get
            Set

                Me.calendarIDField = value
                Me.RaisePropertyChanged("CalendarID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property CrewSize() As DecimalValue
            Get
                Return Me.crewSizeField
            End Get
            Set

                Me.crewSizeField = value
                Me.RaisePropertyChanged("CrewSize")
            End Set
        End Property

        ''' <summary>
        ''' DiffType is Order 2 and ShiftDiff Order 7. The alphabetical numbering separates them
        ''' even though both names contain Diff.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property DiffType() As StringValue
            Get
                Return Me.diffTypeField
            End Get
            Set

                Me.diffTypeField = value
                Me.RaisePropertyChanged("DiffType")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property Efficiency() As DecimalValue
            Get
                Return Me.efficiencyField
            End Get
            Set

                Me.efficiencyField = value
                Me.RaisePropertyChanged("Efficiency")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property LaborCode() As StringValue
            Get
                Return Me.laborCodeField
            End Get
            Set

                Me.laborCodeField = value
                Me.RaisePropertyChanged("LaborCode")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property Machines() As DecimalValue
            Get
                Return Me.machinesField
            End Get
            Set

                Me.machinesField = value
                Me.RaisePropertyChanged("Machines")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property Shift() As StringValue
            Get
                Return Me.shiftField
            End Get
            Set

                Me.shiftField = value
                Me.RaisePropertyChanged("Shift")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property ShiftDiff() As DecimalValue
            Get
                Return Me.shiftDiffField
            End Get
            Set

                Me.shiftDiffField = value
                ' As in every class here, the notify call names the property being set. A
                ' copy-and-paste setter that keeps the old string would report the wrong property.
                Me.RaisePropertyChanged("ShiftDiff")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Twelve values, Order 0 to 11, with two BooleanValue, two DateTimeValue and eight string
    ''' wrappers. The setters accept any StartDate and EndDate pair, and no ordering between the
    ''' dates is enforced here.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class WhereUsedDetail
        Inherits Entity

        Private activeField As BooleanValue

        Private backflushLaborField As BooleanValue

        ''' <summary>
        ''' BOMID, BomRevision and BomWarehouse differ in case. They still land at Orders 2, 3 and 4
        ''' because sorting ignores case: "bomid" comes before "bomrevision" and "bomwarehouse".
        ''' </summary>
        Private bOMIDField As StringValue

        Private bomRevisionField As StringValue

        Private bomWarehouseField As StringValue

        Private endDateField As DateTimeValue

        Private inventoryIDField As StringValue

        Private operationDescriptionField As StringValue

        Private operationNbrField As StringValue

        Private operationScrapActionField As StringValue

        Private startDateField As DateTimeValue

        Private statusField As StringValue

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Active() As BooleanValue
            Get
                Return Me.activeField
            End Get
            Set

                Me.activeField = value
                Me.RaisePropertyChanged("Active")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property BackflushLabor() As BooleanValue
            Get
                Return Me.backflushLaborField
            End Get
            Set

                Me.backflushLaborField = value
                Me.RaisePropertyChanged("BackflushLabor")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property BOMID() As StringValue
            Get
                Return Me.bOMIDField
            End Get
            Set

                Me.bOMIDField = value
                Me.RaisePropertyChanged("BOMID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property BomRevision() As StringValue
            Get
                Return Me.bomRevisionField
            End Get
            Set

                Me.bomRevisionField = value
                Me.RaisePropertyChanged("BomRevision")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property BomWarehouse() As StringValue
            Get
                Return Me.bomWarehouseField
            End Get
            Set

                Me.bomWarehouseField = value
                Me.RaisePropertyChanged("BomWarehouse")
            End Set
        End Property

        ''' <summary>
        ''' EndDate is Order 5 and StartDate Order 10, so in the written XML the end date element
        ''' appears before the start date element.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property EndDate() As DateTimeValue
            Get
                Return Me.endDateField
            End Get
            Set

                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set

                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property OperationDescription() As StringValue
            Get
                Return Me.operationDescriptionField
            End Get
            Set

                Me.operationDescriptionField = value
                Me.RaisePropertyChanged("OperationDescription")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set

                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>
        Public Property OperationScrapAction() As StringValue
            Get
                Return Me.operationScrapActionField
            End Get
            Set

                Me.operationScrapActionField = value
                Me.RaisePropertyChanged("OperationScrapAction")
            End Set
        End Property

        ''' <summary>
        ''' StartDate precedes Status (10 then 11) because "star" sorts before "stat".
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>
        Public Property StartDate() As DateTimeValue
            Get
                Return Me.startDateField
            End Get
            Set

                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>
        Public Property Status() As StringValue
            Get
                Return Me.statusField
            End Get
            Set

                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The largest class, with 29 elements at Order 0 to 28. Six Phantom members occupy Orders 12
    ''' to 17, and five members prefixed Qty or Total hold quantities and costs. All members are
    ''' stored values; none is derived from another in this class.
    ''' </summary>
    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>
    Public Class OrderMaterialDetail
        Inherits Entity

        Private backflushField As BooleanValue

        Private batchSizeField As DecimalValue

        Private byproductField As BooleanValue

        Private compBOMEffDateField As DateTimeValue

        Private compBOMIDField As StringValue

        Private descriptionField As StringValue

        Private inventoryIDField As StringValue

        Private lineNbrField As IntValue

        Private lineOrderField As IntValue

        Private locationField As StringValue

        Private materialTypeField As StringValue

        Private operationNbrField As StringValue

        Private phantomBomIDField As StringValue

        Private phantomBOMLineIDField As IntValue

        Private phantomBOMOperNbrField As StringValue

        Private phantomLevelField As IntValue

        Private phantomMatlLineIDField As IntValue

        Private phantomMatlOperNbrField As StringValue

        ''' <summary>
        ''' QtyActual, QtyRemaining and QtyRequired are three separate fields. Nothing here keeps
        ''' QtyRemaining equal to QtyRequired minus QtyActual, so a caller changing one must update
        ''' the others itself.
        ''' </summary>
        Private qtyActualField As DecimalValue

        Private qtyRemainingField As DecimalValue

        Private qtyRequiredField As DecimalValue

        Private qtyRoundUpField As BooleanValue

        Private scrapFactorField As DecimalValue

        Private subitemField As StringValue

        Private totalActualCostField As DecimalValue

        Private totalRequiredField As DecimalValue

        Private unitCostField As DecimalValue

        Private uOMField As StringValue

        Private warehouseField As StringValue

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>
        Public Property Backflush() As BooleanValue
            Get
                Return Me.backflushField
            End Get
            Set

                Me.backflushField = value
                Me.RaisePropertyChanged("Backflush")
            End Set
        End Property

        ''' <summary>
        ''' BatchSize is a stored DecimalValue. This class scales no quantity by it.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>
        Public Property BatchSize() As DecimalValue
            Get
                Return Me.batchSizeField
            End Get
            Set

                Me.batchSizeField = value
                Me.RaisePropertyChanged("BatchSize")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>
        Public Property Byproduct() As BooleanValue
            Get
                Return Me.byproductField
            End Get
            Set

                Me.byproductField = value
                Me.RaisePropertyChanged("Byproduct")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>
        Public Property CompBOMEffDate() As DateTimeValue
            Get
                Return Me.compBOMEffDateField
            End Get
            Set

                Me.compBOMEffDateField = value
                Me.RaisePropertyChanged("CompBOMEffDate")
            End Set
        End Property

        ''' <summary>
        ''' CompBOMEffDate takes Order 3 and CompBOMID Order 4 because "compbome" sorts before
        ''' "compbomi".
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>
        Public Property CompBOMID() As StringValue
            Get
                Return Me.compBOMIDField
            End Get
            Set

                Me.compBOMIDField = value
                Me.RaisePropertyChanged("CompBOMID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set

                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set

                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set

                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>
        Public Property LineOrder() As IntValue
            Get
                Return Me.lineOrderField
            End Get
            Set

                Me.lineOrderField = value
                Me.RaisePropertyChanged("LineOrder")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set

                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>
        Public Property MaterialType() As StringValue
            Get
                Return Me.materialTypeField
            End Get
            Set

                Me.materialTypeField = value
                Me.RaisePropertyChanged("MaterialType")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>
        Public Property OperationNbr() As StringValue
            Get
                Return Me.operationNbrField
            End Get
            Set

                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property

        ''' <summary>
        ''' PhantomBomID takes Order 12, ahead of PhantomBOMLineID at 13, because ignoring case
        ''' "phantombomid" sorts before "phantombomlineid". An ordinal sort would put uppercase O
        ''' first and swap them, so a renumbering must keep the case-insensitive rule.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=12)>
        Public Property PhantomBomID() As StringValue
            Get
                Return Me.phantomBomIDField
            End Get
            Set

                Me.phantomBomIDField = value
                Me.RaisePropertyChanged("PhantomBomID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>
        Public Property PhantomBOMLineID() As IntValue
            Get
                Return Me.phantomBOMLineIDField
            End Get
            Set

                Me.phantomBOMLineIDField = value
                Me.RaisePropertyChanged("PhantomBOMLineID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=14)>
        Public Property PhantomBOMOperNbr() As StringValue
            Get
                Return Me.phantomBOMOperNbrField
            End Get
            Set

                Me.phantomBOMOperNbrField = value
                Me.RaisePropertyChanged("PhantomBOMOperNbr")
            End Set
        End Property

        ''' <summary>
        ''' PhantomLevel is an IntValue stored as given. No range or relation to the other Phantom
        ''' fields is checked.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=15)>
        Public Property PhantomLevel() As IntValue
            Get
                Return Me.phantomLevelField
            End Get
            Set

                Me.phantomLevelField = value
                Me.RaisePropertyChanged("PhantomLevel")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=16)>
        Public Property PhantomMatlLineID() As IntValue
            Get
                Return Me.phantomMatlLineIDField
            End Get
            Set

                Me.phantomMatlLineIDField = value
                Me.RaisePropertyChanged("PhantomMatlLineID")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>
        Public Property PhantomMatlOperNbr() As StringValue
            Get
                Return Me.phantomMatlOperNbrField
            End Get
            Set

                Me.phantomMatlOperNbrField = value
                Me.RaisePropertyChanged("PhantomMatlOperNbr")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=18)>
        Public Property QtyActual() As DecimalValue
            Get
                Return Me.qtyActualField
            End Get
            Set

                Me.qtyActualField = value
                Me.RaisePropertyChanged("QtyActual")
            End Set
        End Property

        ''' <summary>
        ''' QtyRemaining (19) sorts before QtyRequired (20) because "qtyrem" comes before "qtyreq".
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=19)>
        Public Property QtyRemaining() As DecimalValue
            Get
                Return Me.qtyRemainingField
            End Get
            Set

                Me.qtyRemainingField = value
                Me.RaisePropertyChanged("QtyRemaining")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=20)>
        Public Property QtyRequired() As DecimalValue
            Get
                Return Me.qtyRequiredField
            End Get
            Set

                Me.qtyRequiredField = value
                Me.RaisePropertyChanged("QtyRequired")
            End Set
        End Property

        ''' <summary>
        ''' QtyRoundUp is a flag wrapper stored beside the quantities. No rounding is applied to
        ''' QtyRequired or TotalRequired in this class.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=21)>
        Public Property QtyRoundUp() As BooleanValue
            Get
                Return Me.qtyRoundUpField
            End Get
            Set

                Me.qtyRoundUpField = value
                Me.RaisePropertyChanged("QtyRoundUp")
            End Set
        End Property

        ''' <summary>
        ''' ScrapFactor is stored independently. TotalRequired is not recomputed when ScrapFactor,
        ''' QtyRequired or BatchSize changes.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=22)>
        Public Property ScrapFactor() As DecimalValue
            Get
                Return Me.scrapFactorField
            End Get
            Set

                Me.scrapFactorField = value
                Me.RaisePropertyChanged("ScrapFactor")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=23)>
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
        ''' TotalActualCost and TotalRequired are set by the caller or by deserialization, never
        ''' summed here from UnitCost and the quantity fields.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=24)>
        Public Property TotalActualCost() As DecimalValue
            Get
                Return Me.totalActualCostField
            End Get
            Set

                Me.totalActualCostField = value
                Me.RaisePropertyChanged("TotalActualCost")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=25)>
        Public Property TotalRequired() As DecimalValue
            Get
                Return Me.totalRequiredField
            End Get
            Set

                Me.totalRequiredField = value
                Me.RaisePropertyChanged("TotalRequired")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=26)>
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set

                Me.unitCostField = value
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property

        ''' <summary>
        ''' UnitCost (26) precedes UOM (27) because "un" sorts before "uo", and Warehouse closes the
        ''' sequence at 28.
        ''' </summary>
        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=27)>
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set

                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property

        <Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=28)>
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set

                Me.warehouseField = value
                ' This last setter follows the same store-then-notify order as every other one, so
                ' listeners see the new Warehouse value when the event fires.
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class
End Namespace
