Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace MyOBElsaNo
    
    ''' <summary>
    ''' One lot or serial split of a move entry line, in the shape of the other allocation records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class MoveEntryDetailAllocation
        Inherits Entity
        
        ''' <summary>
        ''' Each private field backs one public property of the same name. XmlSerializer reads and
        ''' writes the public properties, while formatters driven by the class's Serializable
        ''' attribute copy these private fields. Code inside the class that assigns a field directly
        ''' still changes what either serializer sees, but it skips the RaisePropertyChanged call
        ''' that the setter makes.
        ''' </summary>
        Private expirationDateField As DateTimeValue
        
        ''' <summary>
        ''' Starts as Nothing, like every field of these classes. The property is marked IsNullable,
        ''' so an InventoryID that was never assigned is written as an empty element with
        ''' xsi:nil="true" rather than being left out of the XML.
        ''' </summary>
        Private inventoryIDField As StringValue
        
        ''' <summary>
        ''' LineNbr (Order 2) and SplitLineNbr (Order 6) are stored apart. Nothing in this class
        ''' ties them together or checks that both are set before the record is serialized.
        ''' </summary>
        Private lineNbrField As IntValue
        
        Private locationField As StringValue
        
        Private lotSerialNbrField As StringValue
        
        ''' <summary>
        ''' Quantity is the only DecimalValue member here. It is an object reference, not a Decimal,
        ''' so an unset quantity is Nothing and goes out as a nil element, not as zero.
        ''' </summary>
        Private quantityField As DecimalValue
        
        Private splitLineNbrField As IntValue
        
        Private subitemField As StringValue
        
        ''' <summary>
        ''' Named uOMField to pair with the property UOM. Only the property name reaches the XML, so
        ''' this field can be renamed freely, while renaming the property changes the element name.
        ''' </summary>
        Private uOMField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ExpirationDate() As DateTimeValue
            Get
                ' The getter creates nothing on demand. Reading ExpirationDate on a new instance
                ' returns Nothing, so callers must test for Nothing before using the returned
                ' object's members.
                Return Me.expirationDateField
            End Get
            Set
                ' The field is written before the notification, so anything set off by
                ' RaisePropertyChanged that reads ExpirationDate already sees the new value.
                ' Reversing the two lines would expose the old one.
                Me.expirationDateField = value
                ' The property name is passed as a string literal rather than through NameOf.
                ' Renaming the property means editing this string by hand to keep the two
                ' matching.
                Me.RaisePropertyChanged("ExpirationDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                ' No comparison with the old value is made. Assigning the same object again, or
                ' assigning Nothing, still stores it and still calls RaisePropertyChanged.
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property LineNbr() As IntValue
            Get
                Return Me.lineNbrField
            End Get
            Set
                ' XmlSerializer fills a deserialized object through these setters. So
                ' RaisePropertyChanged also runs for each element read into the object, not only
                ' when application code assigns.
                Me.lineNbrField = value
                Me.RaisePropertyChanged("LineNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Location() As StringValue
            Get
                Return Me.locationField
            End Get
            Set
                ' Location is stored exactly as assigned. The class applies no lookup, trimming or
                ' validation to any StringValue it holds.
                Me.locationField = value
                Me.RaisePropertyChanged("Location")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Quantity() As DecimalValue
            Get
                ' Order 5 makes Quantity the sixth element: ExpirationDate, InventoryID, LineNbr,
                ' Location, LotSerialNbr, Quantity, then SplitLineNbr, Subitem and UOM. Here that
                ' is also the alphabetical order of the names.
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property SplitLineNbr() As IntValue
            Get
                Return Me.splitLineNbrField
            End Get
            Set
                ' Once any member carries an Order, XmlSerializer demands one on every serialized
                ' member of the class, and it throws InvalidOperationException when the serializer
                ' is built otherwise. A new property here needs one too, for example Order 9 after
                ' UOM.
                Me.splitLineNbrField = value
                Me.RaisePropertyChanged("SplitLineNbr")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property UOM() As StringValue
            Get
                Return Me.uOMField
            End Get
            Set
                ' UOM is the last element (Order 8). A property given a lower number would be
                ' written before it, which changes the element sequence of every message this
                ' class produces.
                Me.uOMField = value
                Me.RaisePropertyChanged("UOM")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A sales order header as the manufacturing endpoint lists it, with its lines in Details. Elements
    ''' follow the property names in ordinal order, as in the other records of this reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class SaleOrder
        Inherits Entity
        
        ''' <summary>
        ''' A SaleOrder made with New and given only OrderNbr still writes all eight elements in
        ''' Order 0 to 7. OrderNbr carries its value, and the other seven, Details included, are
        ''' written as xsi:nil elements.
        ''' </summary>
        Private customerIDField As StringValue
        
        ''' <summary>
        ''' Backs [Date]. The brackets only escape the VB keyword, so the XML element and the name
        ''' given to RaisePropertyChanged are both plain Date.
        ''' </summary>
        Private dateField As DateTimeValue
        
        Private descriptionField As StringValue
        
        ''' <summary>
        ''' An array rather than a list, so its length is fixed once created. Adding a line means
        ''' building a longer array and assigning it through Details, which is the path that raises
        ''' the change.
        ''' </summary>
        Private detailsField() As SalesOrderDetail
        
        Private orderNbrField As StringValue
        
        ''' <summary>
        ''' OrderTotal is stored as given. Nothing in this class sums Details into it, so a total
        ''' and its lines can disagree without any complaint from this code.
        ''' </summary>
        Private orderTotalField As DecimalValue
        
        Private orderTypeField As StringValue
        
        Private statusField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property CustomerID() As StringValue
            Get
                Return Me.customerIDField
            End Get
            Set
                Me.customerIDField = value
                Me.RaisePropertyChanged("CustomerID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property [Date]() As DateTimeValue
            Get
                ' The [Date] members of MoveEntry and the other entry classes are separate fields
                ' with no link to this one.
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Details() As SalesOrderDetail()
            Get
                ' Hands back the stored array itself. Replacing an element of the result, as in
                ' Details(0) = otherLine, changes this order without passing through the setter
                ' and without any RaisePropertyChanged call.
                Return Me.detailsField
            End Get
            Set
                ' XmlArrayAttribute wraps the lines in a Details element with one child per item,
                ' named after its type. Three lines give a Details element holding three
                ' SalesOrderDetail elements, an empty array gives an empty Details element, and
                ' Nothing gives Details with xsi:nil="true".
                Me.detailsField = value
                Me.RaisePropertyChanged("Details")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property OrderNbr() As StringValue
            Get
                ' OrderNbr and OrderType are separate StringValue members. This class does not
                ' check that both are present or that they agree with each other.
                Return Me.orderNbrField
            End Get
            Set
                Me.orderNbrField = value
                Me.RaisePropertyChanged("OrderNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property OrderTotal() As DecimalValue
            Get
                Return Me.orderTotalField
            End Get
            Set
                Me.orderTotalField = value
                Me.RaisePropertyChanged("OrderTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property Status() As StringValue
            Get
                ' Status is held as a plain StringValue with no list of allowed values, so any
                ' text assigned is serialized as it is.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class MoveEntry
        Inherits Entity
        
        ''' <summary>
        ''' MoveEntry, MaterialEntry, LaborEntry and WipAdjustmentEntry declare the same six members
        ''' with the same Order numbers and differ only in the element type of Details. They share
        ''' no base below Entity, so a change made to one is not picked up by the others.
        ''' </summary>
        Private batchNbrField As StringValue
        
        Private dateField As DateTimeValue
        
        Private descriptionField As StringValue
        
        ''' <summary>
        ''' Typed as MoveEntryDetail(), so XmlSerializer writes each row as a MoveEntryDetail
        ''' element inside the Details wrapper and expects that element name for each row when
        ''' reading.
        ''' </summary>
        Private detailsField() As MoveEntryDetail
        
        ''' <summary>
        ''' Hold is an object reference, not a Boolean. An entry whose Hold was never set is written
        ''' as a nil element rather than as false.
        ''' </summary>
        Private holdField As BooleanValue
        
        Private statusField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property BatchNbr() As StringValue
            Get
                Return Me.batchNbrField
            End Get
            Set
                Me.batchNbrField = value
                Me.RaisePropertyChanged("BatchNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property [Date]() As DateTimeValue
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Details() As MoveEntryDetail()
            Get
                Return Me.detailsField
            End Get
            Set
                Me.detailsField = value
                Me.RaisePropertyChanged("Details")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set
                ' Hold (Order 4) and Status (Order 5) are set independently. Assigning Hold leaves
                ' Status as it was.
                Me.holdField = value
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class MaterialEntry
        Inherits Entity
        
        ''' <summary>
        ''' With only BatchNbr assigned, a MaterialEntry serializes six elements in Order 0 to 5:
        ''' BatchNbr with its value, then Date, Description, Details, Hold and Status as nil
        ''' elements.
        ''' </summary>
        Private batchNbrField As StringValue
        
        Private dateField As DateTimeValue
        
        Private descriptionField As StringValue
        
        ''' <summary>
        ''' Holds MaterialEntryDetail rows. The property has no XmlArrayItem attribute, so each
        ''' row's element takes that type name.
        ''' </summary>
        Private detailsField() As MaterialEntryDetail
        
        Private holdField As BooleanValue
        
        Private statusField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property BatchNbr() As StringValue
            Get
                Return Me.batchNbrField
            End Get
            Set
                Me.batchNbrField = value
                Me.RaisePropertyChanged("BatchNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property [Date]() As DateTimeValue
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Details() As MaterialEntryDetail()
            Get
                Return Me.detailsField
            End Get
            Set
                ' For an array member, XmlSerializer collects the rows first and then assigns the
                ' finished array. This setter and its RaisePropertyChanged call therefore run once
                ' per Details element read, not once per row.
                Me.detailsField = value
                Me.RaisePropertyChanged("Details")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set
                Me.holdField = value
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class LaborEntry
        Inherits Entity
        
        ''' <summary>
        ''' Fields are declared in the same order as their properties' Order values, but only those
        ''' Order numbers decide the element sequence, not the order in which fields are declared.
        ''' </summary>
        Private batchNbrField As StringValue
        
        Private dateField As DateTimeValue
        
        Private descriptionField As StringValue
        
        ''' <summary>
        ''' Nothing until assigned. The property is nullable, so a LaborEntry without lines is
        ''' written with a nil Details element, which differs from the empty Details element that a
        ''' zero-length array produces.
        ''' </summary>
        Private detailsField() As LaborEntryDetail
        
        Private holdField As BooleanValue
        
        Private statusField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property BatchNbr() As StringValue
            Get
                ' The class carries DebuggerStepThrough, so stepping into this getter in the
                ' debugger passes straight over it to the caller.
                Return Me.batchNbrField
            End Get
            Set
                Me.batchNbrField = value
                Me.RaisePropertyChanged("BatchNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property [Date]() As DateTimeValue
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Details() As LaborEntryDetail()
            Get
                Return Me.detailsField
            End Get
            Set
                ' The assigned array is stored by reference. Later changes the caller makes to its
                ' elements show up in this entry without another setter call.
                Me.detailsField = value
                Me.RaisePropertyChanged("Details")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set
                Me.holdField = value
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class WipAdjustmentEntry
        Inherits Entity
        
        ''' <summary>
        ''' Same six-member layout as MoveEntry, with WipAdjustmentEntryDetail rows. The XmlType
        ''' namespace on the class puts its XML type in the same entity namespace as the other
        ''' records here.
        ''' </summary>
        Private batchNbrField As StringValue
        
        Private dateField As DateTimeValue
        
        Private descriptionField As StringValue
        
        Private detailsField() As WipAdjustmentEntryDetail
        
        Private holdField As BooleanValue
        
        Private statusField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property BatchNbr() As StringValue
            Get
                Return Me.batchNbrField
            End Get
            Set
                ' Neither accessor takes a lock. The field write and the RaisePropertyChanged call
                ' after it are two separate steps, with nothing holding other threads off between
                ' them.
                Me.batchNbrField = value
                Me.RaisePropertyChanged("BatchNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property [Date]() As DateTimeValue
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Details() As WipAdjustmentEntryDetail()
            Get
                Return Me.detailsField
            End Get
            Set
                Me.detailsField = value
                Me.RaisePropertyChanged("Details")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set
                ' Assigning Nothing clears Hold, and the cleared value is serialized as a nil
                ' element; the previous flag is not kept anywhere.
                Me.holdField = value
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class DisassemblyEntry
        Inherits Entity
        
        ''' <summary>
        ''' Allocations, Attributes and Materials are three independent arrays. The class keeps no
        ''' link between an allocation and a material line, and replacing one array leaves the other
        ''' two as they were.
        ''' </summary>
        Private allocationsField() As DisassemblyEntryAllocation
        
        ''' <summary>
        ''' DisassemblyEntryAttribute is a different element type from the AttributeDetail used by
        ''' BillOfMaterial and BomAttributes. Attribute arrays therefore cannot be assigned across
        ''' those classes without converting each item.
        ''' </summary>
        Private attributesField() As DisassemblyEntryAttribute
        
        Private batchNbrField As StringValue
        
        Private dateField As DateTimeValue
        
        Private descriptionField As StringValue
        
        Private holdField As BooleanValue
        
        Private materialsField() As DisassemblyEntryMaterial
        
        ''' <summary>
        ''' Unlike the four entry classes above, this record also carries OrderType, ProductionNbr
        ''' and Quantity at header level, which widens its element sequence to eleven, Order 0 to
        ''' 10.
        ''' </summary>
        Private orderTypeField As StringValue
        
        Private productionNbrField As StringValue
        
        Private quantityField As DecimalValue
        
        Private statusField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Allocations() As DisassemblyEntryAllocation()
            Get
                ' Allocations is Order 0, so when it is set its wrapper element comes first, ahead
                ' of BatchNbr at Order 2. The numbering follows the alphabetical order of the
                ' property names, not their meaning.
                Return Me.allocationsField
            End Get
            Set
                Me.allocationsField = value
                Me.RaisePropertyChanged("Allocations")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=1)>  _
        Public Property Attributes() As DisassemblyEntryAttribute()
            Get
                Return Me.attributesField
            End Get
            Set
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property BatchNbr() As StringValue
            Get
                Return Me.batchNbrField
            End Get
            Set
                Me.batchNbrField = value
                Me.RaisePropertyChanged("BatchNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property [Date]() As DateTimeValue
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Hold() As BooleanValue
            Get
                Return Me.holdField
            End Get
            Set
                Me.holdField = value
                Me.RaisePropertyChanged("Hold")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=6)>  _
        Public Property Materials() As DisassemblyEntryMaterial()
            Get
                ' Materials sits at Order 6, between Hold (5) and OrderType (7). Keeping the
                ' alphabetical pattern for a property inserted in that slot would mean renumbering
                ' everything after it, which changes the element sequence of every
                ' DisassemblyEntry written.
                Return Me.materialsField
            End Get
            Set
                Me.materialsField = value
                Me.RaisePropertyChanged("Materials")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property Quantity() As DecimalValue
            Get
                ' Quantity is the tenth element (Order 9). This class does not compare it with
                ' anything in Materials or Allocations.
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ProductionOrderMove
        Inherits Entity
        
        ''' <summary>
        ''' A flat record with four scalar members and no arrays. A fully set instance writes
        ''' OperationNbr, OrderType, ProductionNbr and Quantity in that order.
        ''' </summary>
        Private operationNbrField As StringValue
        
        Private orderTypeField As StringValue
        
        Private productionNbrField As StringValue
        
        Private quantityField As DecimalValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property OperationNbr() As StringValue
            Get
                ' OperationNbr is a StringValue here, whereas the line numbers in
                ' MoveEntryDetailAllocation are IntValue, so values moved between them need
                ' converting by the caller.
                Return Me.operationNbrField
            End Get
            Set
                Me.operationNbrField = value
                Me.RaisePropertyChanged("OperationNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property OrderType() As StringValue
            Get
                Return Me.orderTypeField
            End Get
            Set
                Me.orderTypeField = value
                Me.RaisePropertyChanged("OrderType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property ProductionNbr() As StringValue
            Get
                Return Me.productionNbrField
            End Get
            Set
                Me.productionNbrField = value
                Me.RaisePropertyChanged("ProductionNbr")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Quantity() As DecimalValue
            Get
                Return Me.quantityField
            End Get
            Set
                Me.quantityField = value
                Me.RaisePropertyChanged("Quantity")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class BillOfMaterial
        Inherits Entity
        
        ''' <summary>
        ''' Uses AttributeDetail, the same element type as BomAttributes.Attributes, so an array
        ''' read from one can be assigned to the other as it stands. Both write their items as
        ''' AttributeDetail elements.
        ''' </summary>
        Private attributesField() As AttributeDetail
        
        ''' <summary>
        ''' bOMIDField pairs with the property BOMID; the name is kept as it stands.
        ''' </summary>
        Private bOMIDField As StringValue
        
        Private descriptionField As StringValue
        
        Private inventoryIDField As StringValue
        
        ''' <summary>
        ''' Holds OperationDetail rows at Order 4, between InventoryID and Revision, inside an
        ''' Operations wrapper element.
        ''' </summary>
        Private operationsField() As OperationDetail
        
        Private revisionField As StringValue
        
        Private statusField As StringValue
        
        Private warehouseField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Attributes() As AttributeDetail()
            Get
                Return Me.attributesField
            End Get
            Set
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property BOMID() As StringValue
            Get
                Return Me.bOMIDField
            End Get
            Set
                ' BOMID is Order 1 both here and in BomAttributes. Revision, however, is Order 5
                ' here and Order 2 there, so the same name sits at different positions in the two
                ' records.
                Me.bOMIDField = value
                Me.RaisePropertyChanged("BOMID")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Operations() As OperationDetail()
            Get
                Return Me.operationsField
            End Get
            Set
                Me.operationsField = value
                Me.RaisePropertyChanged("Operations")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Revision() As StringValue
            Get
                Return Me.revisionField
            End Get
            Set
                Me.revisionField = value
                Me.RaisePropertyChanged("Revision")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property Status() As StringValue
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set
                ' Warehouse is the last element, Order 7. WorkCenter also has a Warehouse member,
                ' held in its own field with no link to this one.
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class BomAttributes
        Inherits Entity
        
        ''' <summary>
        ''' A three-member record of Attributes, BOMID and Revision in Order 0 to 2. It has no
        ''' Operations, Description or Status, so serializing it never writes those elements.
        ''' </summary>
        Private attributesField() As AttributeDetail
        
        Private bOMIDField As StringValue
        
        Private revisionField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Attributes() As AttributeDetail()
            Get
                Return Me.attributesField
            End Get
            Set
                ' The array is stored by reference. If the same array object is also assigned to a
                ' BillOfMaterial, element changes made through either show in both, and assigning
                ' a new array here ends that sharing.
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Revision() As StringValue
            Get
                Return Me.revisionField
            End Get
            Set
                Me.revisionField = value
                Me.RaisePropertyChanged("Revision")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class ItemWhereUsedInquiry
        Inherits Entity
        
        ''' <summary>
        ''' Two scalar members and one array, Results, in Order 0 to 2. The class only stores and
        ''' serializes them and does not compute Results from the other two.
        ''' </summary>
        Private inventoryIDField As StringValue
        
        ''' <summary>
        ''' MultiLevel is a BooleanValue reference. Left as Nothing, it goes out as a nil element,
        ''' which is not the same XML as a value of false.
        ''' </summary>
        Private multiLevelField As BooleanValue
        
        Private resultsField() As ItemWhereUsedRow
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property InventoryID() As StringValue
            Get
                Return Me.inventoryIDField
            End Get
            Set
                Me.inventoryIDField = value
                Me.RaisePropertyChanged("InventoryID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property MultiLevel() As BooleanValue
            Get
                Return Me.multiLevelField
            End Get
            Set
                Me.multiLevelField = value
                Me.RaisePropertyChanged("MultiLevel")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Results() As ItemWhereUsedRow()
            Get
                ' Results items are written as ItemWhereUsedRow elements inside a Results wrapper.
                ' On reading, an empty Results element yields an empty array, while a nil one
                ' yields Nothing, so callers should handle both.
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
                Me.RaisePropertyChanged("Results")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class WorkCenter
        Inherits Entity
        
        ''' <summary>
        ''' Active leads the sequence at Order 0, ahead of the arrays Machines, Overheads and Shifts
        ''' at Order 2 to 4. A WorkCenter with all members set writes seven elements, three of them
        ''' wrappers with their own children.
        ''' </summary>
        Private activeField As BooleanValue
        
        Private descriptionField As StringValue
        
        ''' <summary>
        ''' MachineDetail is the row type for this array and is distinct from the Machine record
        ''' further on, so an array of one cannot be assigned where the other is expected.
        ''' </summary>
        Private machinesField() As MachineDetail
        
        Private overheadsField() As WorkCenterOverheadDetail
        
        Private shiftsField() As ShiftDetail
        
        Private warehouseField As StringValue
        
        Private workCenterIDField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Active() As BooleanValue
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
                Me.RaisePropertyChanged("Active")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Machines() As MachineDetail()
            Get
                Return Me.machinesField
            End Get
            Set
                Me.machinesField = value
                Me.RaisePropertyChanged("Machines")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=3)>  _
        Public Property Overheads() As WorkCenterOverheadDetail()
            Get
                Return Me.overheadsField
            End Get
            Set
                Me.overheadsField = value
                Me.RaisePropertyChanged("Overheads")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Shifts() As ShiftDetail()
            Get
                Return Me.shiftsField
            End Get
            Set
                ' Like the other arrays, Shifts is replaced only as a whole through this setter.
                ' The getter returns the stored array itself, so its elements can be changed
                ' without a notification.
                Me.shiftsField = value
                Me.RaisePropertyChanged("Shifts")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property Warehouse() As StringValue
            Get
                Return Me.warehouseField
            End Get
            Set
                Me.warehouseField = value
                Me.RaisePropertyChanged("Warehouse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property WorkCenterID() As StringValue
            Get
                Return Me.workCenterIDField
            End Get
            Set
                ' WorkCenterID is the last element (Order 6), because the numbering follows the
                ' names alphabetically.
                Me.workCenterIDField = value
                Me.RaisePropertyChanged("WorkCenterID")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class Tool
        Inherits Entity
        
        ''' <summary>
        ''' Five members in Order 0 to 4. WhereUsed is the only array and the last element.
        ''' </summary>
        Private activeField As BooleanValue
        
        Private descriptionField As StringValue
        
        Private toolIDField As StringValue
        
        ''' <summary>
        ''' UnitCost is stored as assigned. This class does not compute it from WhereUsed or from
        ''' anything else.
        ''' </summary>
        Private unitCostField As DecimalValue
        
        Private whereUsedField() As WhereUsedDetail
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Active() As BooleanValue
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
                Me.RaisePropertyChanged("Active")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property ToolID() As StringValue
            Get
                Return Me.toolIDField
            End Get
            Set
                Me.toolIDField = value
                Me.RaisePropertyChanged("ToolID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property UnitCost() As DecimalValue
            Get
                Return Me.unitCostField
            End Get
            Set
                Me.unitCostField = value
                Me.RaisePropertyChanged("UnitCost")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true, Order:=4)>  _
        Public Property WhereUsed() As WhereUsedDetail()
            Get
                ' Returns WhereUsedDetail rows, which are written as WhereUsedDetail elements
                ' inside a WhereUsed wrapper.
                Return Me.whereUsedField
            End Get
            Set
                Me.whereUsedField = value
                Me.RaisePropertyChanged("WhereUsed")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class Machine
        Inherits Entity
        
        ''' <summary>
        ''' Four scalar members and no arrays. A Machine made with New writes four nil elements
        ''' until its properties are set.
        ''' </summary>
        Private activeField As BooleanValue
        
        Private descriptionField As StringValue
        
        Private machineIDField As StringValue
        
        Private standardCostField As DecimalValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Active() As BooleanValue
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
                Me.RaisePropertyChanged("Active")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property MachineID() As StringValue
            Get
                Return Me.machineIDField
            End Get
            Set
                Me.machineIDField = value
                Me.RaisePropertyChanged("MachineID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property StandardCost() As DecimalValue
            Get
                ' StandardCost is a DecimalValue reference like Tool.UnitCost, so an unset cost
                ' serializes as nil, not as zero.
                Return Me.standardCostField
            End Get
            Set
                Me.standardCostField = value
                Me.RaisePropertyChanged("StandardCost")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.acumatica.com/entity/3/MANUFACTURING/18.100.001/")>  _
    Partial Public Class Overhead
        Inherits Entity
        
        ''' <summary>
        ''' Three StringValue members, Description, OverheadID and Type, in Order 0 to 2.
        ''' </summary>
        Private descriptionField As StringValue
        
        Private overheadIDField As StringValue
        
        Private typeField As StringValue
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Description() As StringValue
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property OverheadID() As StringValue
            Get
                Return Me.overheadIDField
            End Get
            Set
                Me.overheadIDField = value
                Me.RaisePropertyChanged("OverheadID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property Type() As StringValue
            Get
                ' Type is held as text with no restriction on its values in this class.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
    End Class
End Namespace
