' Holds one line of an item fulfillment as a plain data object that XmlSerializer writes to and
' reads from SOAP XML in the sales transactions namespace. Each property only stores and returns
' its backing field, with no checks, so any value, including Nothing, passes through unchanged.
' Value-type properties are paired with a Boolean Specified flag. The serializer writes the value
' only when its flag is True, and sets the flag when it reads the element, so callers must set
' both. Reference-type and array properties are written only when they are not Nothing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' XmlType puts the class's elements in the transactions namespace. DebuggerStepThrough makes
    ''' the debugger step over these one-line accessors instead of stopping in them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class ItemFulfillmentItem
        
        ''' <summary>
        ''' String fields need no Specified flag, because Nothing already means the element is left
        ''' out of the XML.
        ''' </summary>
        Private jobNameField As String
        
        ''' <summary>
        ''' False is both the default and a real answer, so the value alone cannot show whether it
        ''' was set. For example, itemReceive False with itemReceiveFieldSpecified True writes
        ''' false, while the flag left False writes no element at all.
        ''' </summary>
        Private itemReceiveField As Boolean
        
        Private itemReceiveFieldSpecified As Boolean
        
        Private itemNameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' RecordRef fields hold references to other records. When one is Nothing, the serializer
        ''' omits its element.
        ''' </summary>
        Private departmentField As RecordRef
        
        Private classField As RecordRef
        
        Private locationField As RecordRef
        
        ''' <summary>
        ''' onHand is a Double whose default is 0, so only onHandFieldSpecified tells the serializer
        ''' whether 0 is meant to be sent.
        ''' </summary>
        Private onHandField As Double
        
        Private onHandFieldSpecified As Boolean
        
        ''' <summary>
        ''' quantity and its flag work together. A quantity of 5 with the flag False is dropped from
        ''' the XML as if it had never been set.
        ''' </summary>
        Private quantityField As Double
        
        Private quantityFieldSpecified As Boolean
        
        Private unitsDisplayField As String
        
        Private createPoField As String
        
        ''' <summary>
        ''' inventoryDetail is serialized as a nested child element with its own fields, or left out
        ''' when Nothing.
        ''' </summary>
        Private inventoryDetailField As InventoryDetail
        
        Private binNumbersField As String
        
        Private serialNumbersField As String
        
        Private poNumField As String
        
        Private itemField As RecordRef
        
        ''' <summary>
        ''' orderLine is a Long, and it is written only when orderLineFieldSpecified is True.
        ''' </summary>
        Private orderLineField As Long
        
        Private orderLineFieldSpecified As Boolean
        
        Private quantityRemainingField As Double
        
        Private quantityRemainingFieldSpecified As Boolean
        
        ''' <summary>
        ''' optionsField is an array, not a list, so callers replace the whole array to add or
        ''' remove entries.
        ''' </summary>
        Private optionsField() As CustomFieldRef
        
        Private shipGroupField As Long
        
        Private shipGroupFieldSpecified As Boolean
        
        ''' <summary>
        ''' itemIsFulfilled has the same False-versus-unset ambiguity as itemReceive, and it is
        ''' resolved by its flag.
        ''' </summary>
        Private itemIsFulfilledField As Boolean
        
        Private itemIsFulfilledFieldSpecified As Boolean
        
        Private shipAddressField As RecordRef
        
        Private shipMethodField As RecordRef
        
        ''' <summary>
        ''' customFieldListField holds extra custom values, in the same element layout as
        ''' optionsField.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property jobName() As String
            Get
                Return Me.jobNameField
            End Get
            Set
                Me.jobNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemReceive() As Boolean
            Get
                Return Me.itemReceiveField
            End Get
            Set
                Me.itemReceiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property itemReceiveSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself. The serializer reads it only to
                ' decide whether to write itemReceive, and on reading it sets the flag True when
                ' the element is present.
                Return Me.itemReceiveFieldSpecified
            End Get
            Set
                Me.itemReceiveFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemName() As String
            Get
                Return Me.itemNameField
            End Get
            Set
                Me.itemNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [class]() As RecordRef
            Get
                ' The name is bracketed because Class is a Visual Basic keyword. The XML element
                ' is still named class, since no element name overrides it.
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property onHand() As Double
            Get
                Return Me.onHandField
            End Get
            Set
                Me.onHandField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property onHandSpecified() As Boolean
            Get
                ' When a document is read without an onHand element, this stays False and onHand
                ' keeps 0.
                Return Me.onHandFieldSpecified
            End Get
            Set
                Me.onHandFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                ' Setting quantity leaves quantitySpecified unchanged, so code that sends a
                ' quantity must also set that flag to True.
                Me.quantityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantitySpecified() As Boolean
            Get
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property unitsDisplay() As String
            Get
                Return Me.unitsDisplayField
            End Get
            Set
                Me.unitsDisplayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property createPo() As String
            Get
                Return Me.createPoField
            End Get
            Set
                Me.createPoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property inventoryDetail() As InventoryDetail
            Get
                ' The getter returns the stored object itself, so changes made through it change
                ' this line.
                Return Me.inventoryDetailField
            End Get
            Set
                Me.inventoryDetailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property binNumbers() As String
            Get
                Return Me.binNumbersField
            End Get
            Set
                Me.binNumbersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property serialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property poNum() As String
            Get
                Return Me.poNumField
            End Get
            Set
                Me.poNumField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property item() As RecordRef
            Get
                ' item is a reference-type property, so it has no Specified flag. Nothing leaves
                ' the element out.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property orderLine() As Long
            Get
                Return Me.orderLineField
            End Get
            Set
                ' Like the other value-type setters, this stores orderLine without touching
                ' orderLineSpecified.
                Me.orderLineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property orderLineSpecified() As Boolean
            Get
                Return Me.orderLineFieldSpecified
            End Get
            Set
                Me.orderLineFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantityRemaining() As Double
            Get
                ' quantityRemaining is written only when quantityRemainingSpecified is True, and
                ' it keeps 0 when the element is absent on read.
                Return Me.quantityRemainingField
            End Get
            Set
                Me.quantityRemainingField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityRemainingSpecified() As Boolean
            Get
                Return Me.quantityRemainingFieldSpecified
            End Get
            Set
                Me.quantityRemainingFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property options() As CustomFieldRef()
            Get
                ' Each entry is written as a customField element in the core namespace, inside an
                ' options wrapper element. IsNullable False means a Nothing entry gets no nil
                ' element. The getter returns the stored array itself, so edits to its entries
                ' show up here.
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property shipGroup() As Long
            Get
                ' shipGroup is a Long that needs shipGroupSpecified True to be sent.
                Return Me.shipGroupField
            End Get
            Set
                Me.shipGroupField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property shipGroupSpecified() As Boolean
            Get
                Return Me.shipGroupFieldSpecified
            End Get
            Set
                ' Clearing this flag drops shipGroup from the next XML written, even if shipGroup
                ' holds a non-zero value.
                Me.shipGroupFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemIsFulfilled() As Boolean
            Get
                Return Me.itemIsFulfilledField
            End Get
            Set
                Me.itemIsFulfilledField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property itemIsFulfilledSpecified() As Boolean
            Get
                Return Me.itemIsFulfilledFieldSpecified
            End Get
            Set
                ' A True here with itemIsFulfilled False writes an explicit false element.
                Me.itemIsFulfilledFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property shipAddress() As RecordRef
            Get
                Return Me.shipAddressField
            End Get
            Set
                ' shipAddress is a reference to an address record, and it is omitted when Nothing.
                Me.shipAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property shipMethod() As RecordRef
            Get
                ' shipMethod follows the same rule: when it is Nothing, no element is written.
                Return Me.shipMethodField
            End Get
            Set
                Me.shipMethodField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' The layout is the same as options: each entry is a customField element in the
                ' core namespace inside a customFieldList wrapper, and the getter hands back the
                ' stored array.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
End Namespace
