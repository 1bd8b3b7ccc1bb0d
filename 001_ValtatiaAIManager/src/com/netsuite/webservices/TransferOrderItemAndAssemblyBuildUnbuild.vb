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
    ''' Generated proxy type for the inventory_2018_2 transactions schema; XmlType fixes the XML
    ''' namespace, and elements take the property names as written. Its one array holds the transfer
    ''' order lines. DebuggerStepThrough makes the debugger step over these plain accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TransferOrderItemList

        Inherits Object

        ''' <summary>
        ''' No constructor is declared, so the implicit parameterless one is what lets XmlSerializer
        ''' create this list when reading a response. Any added constructor with parameters must
        ''' leave a parameterless one in place, or serializer construction for this type fails.
        ''' </summary>
        Private itemField() As TransferOrderItem

        ''' <summary>
        ''' DefaultValue(true) below makes XmlSerializer omit the replaceAll attribute whenever it
        ''' is True, so only False ever appears in the XML. On read, a missing attribute leaves this
        ''' initializer in place. The initializer and DefaultValue must therefore stay equal, or a
        ''' list with no attribute would read back with the other value.
        ''' </summary>
        Private replaceAllField As Boolean = true

        ''' <summary>
        ''' XmlElement("item") writes each array entry as a sibling item element directly under the
        ''' list element, with no extra wrapper. Nothing writes no item elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("item")>  _
        Public Property item() As TransferOrderItem()
            Get
                ' The stored array comes back as is, with no copy and no empty-array fallback. A
                ' list that was never assigned returns Nothing, so callers must check before
                ' reading Length or looping over the lines.
                Return Me.itemField
            End Get
            Set
                ' The caller's array reference is kept without copying, because arrays are
                ' reference types. Replacing an entry in that array after assignment therefore
                ' changes what this list serializes.
                Me.itemField = value
            End Set
        End Property

        ''' <summary>
        ''' The attribute sits on the list element itself, not on each item. Its text is an
        ''' xs:boolean, so on read the spellings true, false, 1 and 0 are accepted, and the property
        ''' name is the attribute name.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                ' The getter reports the in-memory value, which after a read is the initializer
                ' value unless the XML carried the attribute. Checking it therefore cannot tell an
                ' explicit true from an absent attribute.
                Return Me.replaceAllField
            End Get
            Set
                ' Any Boolean is accepted here. Only a change away from the DefaultValue has any
                ' effect on the outgoing XML.
                Me.replaceAllField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One transfer order line. Every value-type member except line has a Specified flag, and line
    ''' also has lineSpecified, so each can be left out of a request independently of the others.
    ''' Element names are the property names in the inventory_2018_2 namespace, except where an
    ''' attribute renames them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class TransferOrderItem

        Inherits Object

        ''' <summary>
        ''' Reference-typed members such as RecordRef, String and InventoryDetail have no Specified
        ''' flag. Leaving one as Nothing is what keeps its element out of the request.
        ''' </summary>
        Private itemField As RecordRef

        ''' <summary>
        ''' Long maps to xs:long, so the full 64-bit range can be sent. Until a value is assigned,
        ''' the field holds 0, which goes out only if lineSpecified is True.
        ''' </summary>
        Private lineField As Long

        ''' <summary>
        ''' Each xxxFieldSpecified flag pairs with a value-type field of the same stem.
        ''' XmlSerializer writes that element only while the flag is True, and sets the flag to True
        ''' on read when the element is present. For example, quantity = 5 with quantitySpecified
        ''' left False sends no quantity element at all. The flag is also the only way to tell a
        ''' real 0 from an absent value.
        ''' </summary>
        Private lineFieldSpecified As Boolean

        ''' <summary>
        ''' Each quantity member is a Double, which XmlSerializer writes through XmlConvert. The
        ''' text is therefore culture-invariant: 2.5 is sent as 2.5 even where the local decimal
        ''' separator is a comma, NaN is sent as NaN, and infinity is sent as INF.
        ''' </summary>
        Private quantityAvailableField As Double

        ''' <summary>
        ''' A new instance starts with every flag False. A freshly built line therefore sends none
        ''' of its numeric, enum, Boolean or Date elements until each wanted flag is set.
        ''' </summary>
        Private quantityAvailableFieldSpecified As Boolean

        ''' <summary>
        ''' This value and its flag below are independent of quantityAvailable. Nothing in this
        ''' class computes one quantity from another, so each must be assigned and flagged on its
        ''' own.
        ''' </summary>
        Private quantityOnHandField As Double

        Private quantityOnHandFieldSpecified As Boolean

        ''' <summary>
        ''' A backordered value read from XML without its element stays 0 with its flag False.
        ''' Callers reading responses should test the flag before trusting the 0.
        ''' </summary>
        Private quantityBackOrderedField As Double

        Private quantityBackOrderedFieldSpecified As Boolean

        Private quantityCommittedField As Double

        Private quantityCommittedFieldSpecified As Boolean

        ''' <summary>
        ''' The fulfilled, packed, picked and received counts are separate stored Doubles. No code
        ''' here keeps them ordered or consistent with quantity.
        ''' </summary>
        Private quantityFulfilledField As Double

        Private quantityFulfilledFieldSpecified As Boolean

        Private quantityPackedField As Double

        Private quantityPackedFieldSpecified As Boolean

        Private quantityPickedField As Double

        Private quantityPickedFieldSpecified As Boolean

        Private quantityReceivedField As Double

        Private quantityReceivedFieldSpecified As Boolean

        ''' <summary>
        ''' This is the line's main quantity. For example, a caller that sets quantity = 3 and
        ''' quantitySpecified = True sends an element with the text 3. Setting only quantity sends
        ''' nothing.
        ''' </summary>
        Private quantityField As Double

        Private quantityFieldSpecified As Boolean

        ''' <summary>
        ''' Rate and amount are stored separately, and nothing multiplies them. With quantity 2 and
        ''' rate 10, amount stays 0 and unflagged unless the caller sets it.
        ''' </summary>
        Private rateField As Double

        Private rateFieldSpecified As Boolean

        Private unitsField As RecordRef

        ''' <summary>
        ''' Amount is a Double, so decimal currency values can carry binary rounding. For example,
        ''' 0.1 + 0.2 gives 0.30000000000000004, and that is the text XmlConvert writes if such a
        ''' sum is assigned.
        ''' </summary>
        Private amountField As Double

        Private amountFieldSpecified As Boolean

        Private descriptionField As String

        ''' <summary>
        ''' The detail object is serialized as a nested element built from its own public members.
        ''' Its contents are written only when this reference is not Nothing.
        ''' </summary>
        Private inventoryDetailField As InventoryDetail

        ''' <summary>
        ''' The serial numbers travel as one string element exactly as assigned. This class does no
        ''' splitting, trimming or validation of the text.
        ''' </summary>
        Private serialNumbersField As String

        ''' <summary>
        ''' commitInventory is an enum type, so it needs its own Specified flag like the numeric
        ''' members. Without that flag, the enum's first member would always be sent.
        ''' </summary>
        Private commitInventoryField As TransferOrderItemCommitInventory

        ''' <summary>
        ''' This flag is set to True on read whenever the response contains a commitInventory
        ''' element. That makes it the way to tell a sent first enum member from an absent one.
        ''' </summary>
        Private commitInventoryFieldSpecified As Boolean

        ''' <summary>
        ''' The order priority is a Double like the quantities, so it can hold fractional values. It
        ''' is written only while its flag is True.
        ''' </summary>
        Private orderPriorityField As Double

        Private orderPriorityFieldSpecified As Boolean

        ''' <summary>
        ''' The options and customFieldList arrays share the CustomFieldRef entry type but are
        ''' separate arrays. Each is serialized under its own wrapper element.
        ''' </summary>
        Private optionsField() As CustomFieldRef

        ''' <summary>
        ''' isClosed is a Boolean with a flag, so False is only sent when isClosedSpecified is True.
        ''' Otherwise the element is absent.
        ''' </summary>
        Private isClosedField As Boolean

        ''' <summary>
        ''' After a read, a False isClosed with this flag False means the element was absent. A
        ''' False isClosed with this flag True means the response said false.
        ''' </summary>
        Private isClosedFieldSpecified As Boolean

        ''' <summary>
        ''' Department and class are plain references with no flag. Assigning Nothing is the only
        ''' way to leave either out of a request.
        ''' </summary>
        Private departmentField As RecordRef

        Private classField As RecordRef

        ''' <summary>
        ''' Last purchase price and average cost are separate Doubles, each with its own flag.
        ''' Neither is derived from rate or amount in this class.
        ''' </summary>
        Private lastPurchasePriceField As Double

        Private lastPurchasePriceFieldSpecified As Boolean

        Private averageCostField As Double

        Private averageCostFieldSpecified As Boolean

        ''' <summary>
        ''' The Date members follow the same flag rule. If expectedShipDateSpecified is True without
        ''' a value being assigned, the default Date value is sent rather than nothing.
        ''' </summary>
        Private expectedShipDateField As Date

        ''' <summary>
        ''' This flag and the expectedReceiptDate flag are independent. Sending one date without the
        ''' other is allowed by this code.
        ''' </summary>
        Private expectedShipDateFieldSpecified As Boolean

        ''' <summary>
        ''' Date members are written as xs:dateTime. The offset part follows the value's Kind: Utc
        ''' writes Z, Local writes the local offset, and Unspecified writes no offset.
        ''' </summary>
        Private expectedReceiptDateField As Date

        Private expectedReceiptDateFieldSpecified As Boolean

        ''' <summary>
        ''' Each custom field entry is a CustomFieldRef written under the core platform namespace.
        ''' The same entry layout is used by all four customFieldList and options arrays in this
        ''' file.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef

        Public Property item() As RecordRef
            Get
                ' The element name comes from the property name item, not from the field name.
                ' Renaming this property therefore changes the XML the service receives, while
                ' renaming the field does not.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        Public Property line() As Long
            Get
                ' The getter returns the stored number even when lineSpecified is False. A 0 here
                ' alone does not prove that a line number was sent or received.
                Return Me.lineField
            End Get
            Set
                ' Assigning line does not touch lineSpecified. A caller must set both, for example
                ' line = 4 and then lineSpecified = True, before the line number is written.
                Me.lineField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to its value
        ''' only through the name pattern &lt;member&gt;Specified. If either name is changed, the
        ''' pairing is lost, and the value is then written on every call, so an unset line goes out
        ''' as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                ' On read, the serializer sets this flag only when it meets a line element. An
                ' absent element leaves it False.
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property

        Public Property quantityAvailable() As Double
            Get
                Return Me.quantityAvailableField
            End Get
            Set
                ' Like every value setter in this class, this one leaves its Specified flag as it
                ' was. Clearing the flag is the only way to stop sending a value that was once
                ' flagged.
                Me.quantityAvailableField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityAvailableSpecified() As Boolean
            Get
                Return Me.quantityAvailableFieldSpecified
            End Get
            Set
                Me.quantityAvailableFieldSpecified = value
            End Set
        End Property

        Public Property quantityOnHand() As Double
            Get
                ' Returns the stored on-hand figure with no check on its flag. Read
                ' quantityOnHandSpecified first to know whether the response actually carried it.
                Return Me.quantityOnHandField
            End Get
            Set
                Me.quantityOnHandField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityOnHandSpecified() As Boolean
            Get
                Return Me.quantityOnHandFieldSpecified
            End Get
            Set
                Me.quantityOnHandFieldSpecified = value
            End Set
        End Property

        Public Property quantityBackOrdered() As Double
            Get
                Return Me.quantityBackOrderedField
            End Get
            Set
                Me.quantityBackOrderedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityBackOrderedSpecified() As Boolean
            Get
                Return Me.quantityBackOrderedFieldSpecified
            End Get
            Set
                Me.quantityBackOrderedFieldSpecified = value
            End Set
        End Property

        Public Property quantityCommitted() As Double
            Get
                ' Committed quantity is returned as stored. Negative or fractional values pass
                ' through untouched, because no range is enforced.
                Return Me.quantityCommittedField
            End Get
            Set
                Me.quantityCommittedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityCommittedSpecified() As Boolean
            Get
                Return Me.quantityCommittedFieldSpecified
            End Get
            Set
                Me.quantityCommittedFieldSpecified = value
            End Set
        End Property

        Public Property quantityFulfilled() As Double
            Get
                ' No accessor here relates fulfilled to quantity. A fulfilled count larger than
                ' the ordered count is stored and sent unchanged.
                Return Me.quantityFulfilledField
            End Get
            Set
                Me.quantityFulfilledField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityFulfilledSpecified() As Boolean
            Get
                Return Me.quantityFulfilledFieldSpecified
            End Get
            Set
                Me.quantityFulfilledFieldSpecified = value
            End Set
        End Property

        Public Property quantityPacked() As Double
            Get
                Return Me.quantityPackedField
            End Get
            Set
                Me.quantityPackedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityPackedSpecified() As Boolean
            Get
                Return Me.quantityPackedFieldSpecified
            End Get
            Set
                Me.quantityPackedFieldSpecified = value
            End Set
        End Property

        Public Property quantityPicked() As Double
            Get
                Return Me.quantityPickedField
            End Get
            Set
                Me.quantityPickedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityPickedSpecified() As Boolean
            Get
                Return Me.quantityPickedFieldSpecified
            End Get
            Set
                Me.quantityPickedFieldSpecified = value
            End Set
        End Property

        Public Property quantityReceived() As Double
            Get
                Return Me.quantityReceivedField
            End Get
            Set
                Me.quantityReceivedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityReceivedSpecified() As Boolean
            Get
                Return Me.quantityReceivedFieldSpecified
            End Get
            Set
                Me.quantityReceivedFieldSpecified = value
            End Set
        End Property

        Public Property quantity() As Double
            Get
                ' Returns the main quantity as stored. A line built in code holds 0 here until
                ' assigned.
                Return Me.quantityField
            End Get
            Set
                ' For example, quantity = 0 with quantitySpecified = True sends an explicit 0.
                ' Leaving the flag False sends no quantity at all, and these two requests differ
                ' on the wire.
                Me.quantityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantitySpecified() As Boolean
            Get
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
            End Set
        End Property

        Public Property rate() As Double
            Get
                ' Returns the rate exactly as assigned or read. No rounding is applied anywhere in
                ' this class.
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property rateSpecified() As Boolean
            Get
                Return Me.rateFieldSpecified
            End Get
            Set
                Me.rateFieldSpecified = value
            End Set
        End Property

        Public Property units() As RecordRef
            Get
                ' Returns the units reference or Nothing. A Nothing here after a read means the
                ' response had no units element.
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property

        Public Property amount() As Double
            Get
                ' The stored amount is returned as is. It is not recalculated from quantity and
                ' rate.
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property amountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property

        Public Property description() As String
            Get
                ' Returns the description text, or Nothing when none was set or received. No
                ' length limit is checked here.
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property

        Public Property inventoryDetail() As InventoryDetail
            Get
                ' Returns the same InventoryDetail instance that was assigned. Changes made
                ' through it change what this line serializes.
                Return Me.inventoryDetailField
            End Get
            Set
                Me.inventoryDetailField = value
            End Set
        End Property

        Public Property serialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
            End Set
        End Property

        Public Property commitInventory() As TransferOrderItemCommitInventory
            Get
                ' The enum is written as the text of its member name, or of that member's XmlEnum
                ' name if one is declared, not as a number. A response carrying text that matches
                ' no member makes deserialization throw.
                Return Me.commitInventoryField
            End Get
            Set
                Me.commitInventoryField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property commitInventorySpecified() As Boolean
            Get
                Return Me.commitInventoryFieldSpecified
            End Get
            Set
                Me.commitInventoryFieldSpecified = value
            End Set
        End Property

        Public Property orderPriority() As Double
            Get
                ' Returns the priority as stored. Its flag decides whether this value is sent.
                Return Me.orderPriorityField
            End Get
            Set
                Me.orderPriorityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property orderPrioritySpecified() As Boolean
            Get
                Return Me.orderPriorityFieldSpecified
            End Get
            Set
                Me.orderPriorityFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The options wrapper element stays in this class's namespace, while each entry inside it
        ''' is a customField element in the core_2018_2 namespace. The customFieldList members
        ''' follow the same pattern. Setting the array to Nothing omits the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property options() As CustomFieldRef()
            Get
                ' Because this array has no XmlElement attribute, it is wrapped in an options
                ' element. An empty, non-Nothing array still writes that wrapper with no entries
                ' inside.
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property

        Public Property isClosed() As Boolean
            Get
                ' The getter cannot tell false from unset. isClosedSpecified carries that
                ' distinction.
                Return Me.isClosedField
            End Get
            Set
                Me.isClosedField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isClosedSpecified() As Boolean
            Get
                Return Me.isClosedFieldSpecified
            End Get
            Set
                Me.isClosedFieldSpecified = value
            End Set
        End Property

        Public Property department() As RecordRef
            Get
                ' Returns the department reference, which XmlSerializer writes as a nested element
                ' named department.
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets are needed because Class is a reserved word in Visual Basic. The serialized
        ''' element name is still class.
        ''' </summary>
        Public Property [class]() As RecordRef
            Get
                ' Returns the class reference. Callers in Visual Basic must also bracket the name,
                ' as in line.[class].
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property

        Public Property lastPurchasePrice() As Double
            Get
                ' Returns the last purchase price as stored. It is sent only while
                ' lastPurchasePriceSpecified is True.
                Return Me.lastPurchasePriceField
            End Get
            Set
                Me.lastPurchasePriceField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastPurchasePriceSpecified() As Boolean
            Get
                Return Me.lastPurchasePriceFieldSpecified
            End Get
            Set
                Me.lastPurchasePriceFieldSpecified = value
            End Set
        End Property

        Public Property averageCost() As Double
            Get
                ' Returns average cost exactly as assigned. No value is computed from the other
                ' price members.
                Return Me.averageCostField
            End Get
            Set
                Me.averageCostField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property averageCostSpecified() As Boolean
            Get
                Return Me.averageCostFieldSpecified
            End Get
            Set
                Me.averageCostFieldSpecified = value
            End Set
        End Property

        Public Property expectedShipDate() As Date
            Get
                ' Returns the stored ship date, which is the default Date value whenever nothing
                ' was assigned or read.
                Return Me.expectedShipDateField
            End Get
            Set
                Me.expectedShipDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expectedShipDateSpecified() As Boolean
            Get
                Return Me.expectedShipDateFieldSpecified
            End Get
            Set
                Me.expectedShipDateFieldSpecified = value
            End Set
        End Property

        Public Property expectedReceiptDate() As Date
            Get
                ' The receipt date keeps the Kind it was assigned with, and that Kind decides the
                ' offset text written to the XML.
                Return Me.expectedReceiptDateField
            End Get
            Set
                Me.expectedReceiptDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expectedReceiptDateSpecified() As Boolean
            Get
                Return Me.expectedReceiptDateFieldSpecified
            End Get
            Set
                Me.expectedReceiptDateFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the custom field array or Nothing. Setting Nothing leaves out the
                ' customFieldList wrapper, while an empty array writes an empty wrapper.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Assembly unbuild record in the inventory_2018_2 namespace. It derives from Record, but
    ''' declares its own internalId and externalId XML attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class AssemblyUnbuild
        Inherits Record

        ''' <summary>
        ''' Like TransferOrderItem, this record pairs each Date and Double with a Specified flag.
        ''' Every flag starts False on a new instance.
        ''' </summary>
        Private createdDateField As Date

        Private createdDateFieldSpecified As Boolean

        ''' <summary>
        ''' Last modified date is an ordinary Date with a flag. It is sent only when
        ''' lastModifiedDateSpecified is True, even after a value has been set.
        ''' </summary>
        Private lastModifiedDateField As Date

        Private lastModifiedDateFieldSpecified As Boolean

        ''' <summary>
        ''' The custom form reference has no flag. Only Nothing keeps it out of the request.
        ''' </summary>
        Private customFormField As RecordRef

        ''' <summary>
        ''' The transaction date is written as xs:dateTime, so its offset text depends on the Kind
        ''' of the assigned Date.
        ''' </summary>
        Private tranDateField As Date

        Private tranDateFieldSpecified As Boolean

        Private postingPeriodField As RecordRef

        ''' <summary>
        ''' The transaction id is free text. No format or uniqueness is checked in this class.
        ''' </summary>
        Private tranIdField As String

        Private itemField As RecordRef

        ''' <summary>
        ''' built is a Double with its own flag, so a built value of 0 is only sent when
        ''' builtSpecified is True.
        ''' </summary>
        Private builtField As Double

        Private builtFieldSpecified As Boolean

        ''' <summary>
        ''' The quantity is a Double with its own flag, so a quantity of 0 goes out only when
        ''' quantitySpecified is True.
        ''' </summary>
        Private quantityField As Double

        Private quantityFieldSpecified As Boolean

        Private unitsField As RecordRef

        ''' <summary>
        ''' The total is stored, not computed. It stays 0 and unflagged unless assigned and flagged
        ''' by the caller.
        ''' </summary>
        Private totalField As Double

        Private totalFieldSpecified As Boolean

        ''' <summary>
        ''' The bill of materials and its revision are two independent references. This class does
        ''' not check that one belongs to the other.
        ''' </summary>
        Private billOfMaterialsField As RecordRef

        Private billOfMaterialsRevisionField As RecordRef

        ''' <summary>
        ''' Both a serial number string and an inventory detail object can be set at once. Each is
        ''' written when not Nothing, and this class does not choose between them.
        ''' </summary>
        Private serialNumbersField As String

        Private inventoryDetailField As InventoryDetail

        ''' <summary>
        ''' The bin numbers travel as one string element exactly as assigned.
        ''' </summary>
        Private binNumbersField As String

        Private subsidiaryField As RecordRef

        Private departmentField As RecordRef

        Private classField As RecordRef

        ''' <summary>
        ''' Location, subsidiary, department and class are plain references. Each is written only
        ''' when it is not Nothing.
        ''' </summary>
        Private locationField As RecordRef

        Private memoField As String

        ''' <summary>
        ''' This shares AssemblyComponentList with AssemblyBuild, so a change to that list type
        ''' affects both records. Its replaceAll attribute is only written when True.
        ''' </summary>
        Private componentListField As AssemblyComponentList

        ''' <summary>
        ''' AccountingBookDetailList is serialized as a nested element from its own public members,
        ''' and only when this reference is not Nothing.
        ''' </summary>
        Private accountingBookDetailListField As AccountingBookDetailList

        Private customFieldListField() As CustomFieldRef

        ''' <summary>
        ''' Both ids are plain strings with no initializer. A record read without these attributes
        ''' returns Nothing for them.
        ''' </summary>
        Private internalIdField As String

        Private externalIdField As String

        Public Property createdDate() As Date
            Get
                ' Returns the stored creation date. Use createdDateSpecified to know whether a
                ' response actually contained it.
                Return Me.createdDateField
            End Get
            Set
                Me.createdDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property createdDateSpecified() As Boolean
            Get
                Return Me.createdDateFieldSpecified
            End Get
            Set
                ' Setting this flag True without assigning createdDate sends the default Date
                ' value.
                Me.createdDateFieldSpecified = value
            End Set
        End Property

        Public Property lastModifiedDate() As Date
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                Me.lastModifiedDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastModifiedDateSpecified() As Boolean
            Get
                Return Me.lastModifiedDateFieldSpecified
            End Get
            Set
                Me.lastModifiedDateFieldSpecified = value
            End Set
        End Property

        Public Property customForm() As RecordRef
            Get
                Return Me.customFormField
            End Get
            Set
                ' Stores the form reference as given, with no copy.
                Me.customFormField = value
            End Set
        End Property

        Public Property tranDate() As Date
            Get
                Return Me.tranDateField
            End Get
            Set
                ' Assigning tranDate leaves tranDateSpecified unchanged, so both must be set for
                ' the date to be sent.
                Me.tranDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tranDateSpecified() As Boolean
            Get
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property

        Public Property postingPeriod() As RecordRef
            Get
                Return Me.postingPeriodField
            End Get
            Set
                Me.postingPeriodField = value
            End Set
        End Property

        Public Property tranId() As String
            Get
                Return Me.tranIdField
            End Get
            Set
                ' Any text, or Nothing, is accepted for tranId.
                Me.tranIdField = value
            End Set
        End Property

        Public Property item() As RecordRef
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        Public Property built() As Double
            Get
                ' Returns built as stored, whether or not builtSpecified is True.
                Return Me.builtField
            End Get
            Set
                Me.builtField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property builtSpecified() As Boolean
            Get
                Return Me.builtFieldSpecified
            End Get
            Set
                Me.builtFieldSpecified = value
            End Set
        End Property

        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                ' For example, quantity = 5 with quantitySpecified = True writes a quantity
                ' element with the text 5. Without the flag, nothing is written.
                Me.quantityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantitySpecified() As Boolean
            Get
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
            End Set
        End Property

        Public Property units() As RecordRef
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property

        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                ' The total setter does not set totalSpecified.
                Me.totalField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property

        Public Property billOfMaterials() As RecordRef
            Get
                Return Me.billOfMaterialsField
            End Get
            Set
                Me.billOfMaterialsField = value
            End Set
        End Property

        Public Property billOfMaterialsRevision() As RecordRef
            Get
                Return Me.billOfMaterialsRevisionField
            End Get
            Set
                ' The revision is stored independently of billOfMaterials. Changing one does not
                ' clear the other.
                Me.billOfMaterialsRevisionField = value
            End Set
        End Property

        Public Property serialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
            End Set
        End Property

        Public Property inventoryDetail() As InventoryDetail
            Get
                Return Me.inventoryDetailField
            End Get
            Set
                Me.inventoryDetailField = value
            End Set
        End Property

        Public Property binNumbers() As String
            Get
                Return Me.binNumbersField
            End Get
            Set
                Me.binNumbersField = value
            End Set
        End Property

        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property

        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property

        Public Property [class]() As RecordRef
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property

        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property

        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property

        Public Property componentList() As AssemblyComponentList
            Get
                ' Returns the component list object or Nothing. With Nothing the whole
                ' componentList element is omitted. A list whose component array is Nothing writes
                ' an empty componentList element.
                Return Me.componentListField
            End Get
            Set
                Me.componentListField = value
            End Set
        End Property

        Public Property accountingBookDetailList() As AccountingBookDetailList
            Get
                Return Me.accountingBookDetailListField
            End Get
            Set
                Me.accountingBookDetailListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the same array instance that was assigned. Its entries are written as
                ' customField elements inside a customFieldList wrapper.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property

        ''' <summary>
        ''' internalId is written as an XML attribute on the record element rather than as a child
        ''' element. Nothing omits the attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' After a read, this holds the attribute text exactly as received, or Nothing when
                ' the attribute was absent.
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        ''' <summary>
        ''' externalId follows the same rule: it is an attribute, and Nothing leaves it out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' The value is written as an attribute string with no format check. Any text set
                ' here goes out as is.
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Component list carried by both AssemblyBuild and AssemblyUnbuild. The component array is
    ''' written as flat component elements with no wrapper, and replaceAll defaults to False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class AssemblyComponentList

        Inherits Object

        ''' <summary>
        ''' The array keeps the order in which components were placed, and each entry is written in
        ''' that order.
        ''' </summary>
        Private componentField() As AssemblyComponent

        ''' <summary>
        ''' DefaultValue(false) below means only replaceAll = True is ever written. The initializer
        ''' has to keep matching it for the same reason as in TransferOrderItemList. Note that this
        ''' list starts at False while the transfer order line list starts at True.
        ''' </summary>
        Private replaceAllField As Boolean = false

        ''' <summary>
        ''' Each AssemblyComponent in the array becomes its own component element. An array of
        ''' Nothing writes no component elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("component")>  _
        Public Property component() As AssemblyComponent()
            Get
                ' Returns the array as stored, or Nothing when no components were assigned or
                ' read.
                Return Me.componentField
            End Get
            Set
                ' The caller's array reference is stored without copying. Later edits to its
                ' entries change what is serialized.
                Me.componentField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public Property replaceAll() As Boolean
            Get
                ' Returns the in-memory flag. After a read, False here can mean either an explicit
                ' false or an absent attribute.
                Return Me.replaceAllField
            End Get
            Set
                ' Setting True is the only change that makes replaceAll appear in the XML for this
                ' list.
                Me.replaceAllField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Assembly build record in the inventory_2018_2 namespace. Compared with AssemblyUnbuild, it
    ''' adds expirationDate, createdFrom and revision, and it has buildable where the unbuild has
    ''' built.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Class AssemblyBuild
        Inherits Record

        ''' <summary>
        ''' Each Date member in this record has its own Specified flag, and every flag starts False.
        ''' </summary>
        Private createdDateField As Date

        Private createdDateFieldSpecified As Boolean

        ''' <summary>
        ''' expirationDate is a Date, so it is only written while expirationDateSpecified is True,
        ''' like the other Date members here.
        ''' </summary>
        Private expirationDateField As Date

        Private expirationDateFieldSpecified As Boolean

        Private lastModifiedDateField As Date

        Private lastModifiedDateFieldSpecified As Boolean

        ''' <summary>
        ''' The custom form and createdFrom references have no flags. Each is omitted only by
        ''' leaving it Nothing.
        ''' </summary>
        Private customFormField As RecordRef

        ''' <summary>
        ''' createdFrom is a reference that exists only on the build, not on the unbuild. It is
        ''' written as a nested element when it is not Nothing.
        ''' </summary>
        Private createdFromField As RecordRef

        ''' <summary>
        ''' The transaction date offset text follows the Kind of the assigned Date, as with the
        ''' other Date members.
        ''' </summary>
        Private tranDateField As Date

        Private tranDateFieldSpecified As Boolean

        Private postingPeriodField As RecordRef

        ''' <summary>
        ''' The transaction id is free text with no checks in this class.
        ''' </summary>
        Private tranIdField As String

        Private itemField As RecordRef

        ''' <summary>
        ''' buildable is a Double paired with buildableSpecified. A buildable count of 0 is only
        ''' sent when the flag is set.
        ''' </summary>
        Private buildableField As Double

        Private buildableFieldSpecified As Boolean

        ''' <summary>
        ''' The quantity and buildable values are independent Doubles. Nothing here limits quantity
        ''' to the buildable figure.
        ''' </summary>
        Private quantityField As Double

        Private quantityFieldSpecified As Boolean

        Private unitsField As RecordRef

        ''' <summary>
        ''' The total is stored as given and is not derived from components or quantity.
        ''' </summary>
        Private totalField As Double

        Private totalFieldSpecified As Boolean

        ''' <summary>
        ''' As on the unbuild, the bill of materials, revision and billOfMaterialsRevision
        ''' references are not cross-checked here.
        ''' </summary>
        Private billOfMaterialsField As RecordRef

        Private inventoryDetailField As InventoryDetail

        ''' <summary>
        ''' A serial number string and an inventory detail can both be set. Each is written whenever
        ''' it is not Nothing.
        ''' </summary>
        Private serialNumbersField As String

        Private binNumbersField As String

        Private subsidiaryField As RecordRef

        Private departmentField As RecordRef

        Private classField As RecordRef

        Private locationField As RecordRef

        ''' <summary>
        ''' The revision reference and billOfMaterialsRevision are two separate references. Each is
        ''' sent on its own when not Nothing.
        ''' </summary>
        Private revisionField As RecordRef

        Private billOfMaterialsRevisionField As RecordRef

        Private memoField As String

        ''' <summary>
        ''' This is the same AssemblyComponentList type as on the unbuild, so its replaceAll
        ''' attribute is likewise written only when True.
        ''' </summary>
        Private componentListField As AssemblyComponentList

        Private accountingBookDetailListField As AccountingBookDetailList

        Private customFieldListField() As CustomFieldRef

        Private internalIdField As String

        ''' <summary>
        ''' Both id fields are strings with no initializer, so they are Nothing until assigned or
        ''' read.
        ''' </summary>
        Private externalIdField As String

        Public Property createdDate() As Date
            Get
                Return Me.createdDateField
            End Get
            Set
                Me.createdDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property createdDateSpecified() As Boolean
            Get
                Return Me.createdDateFieldSpecified
            End Get
            Set
                Me.createdDateFieldSpecified = value
            End Set
        End Property

        Public Property expirationDate() As Date
            Get
                ' Returns the expiration date as stored, which is the default Date value if
                ' nothing was assigned.
                Return Me.expirationDateField
            End Get
            Set
                Me.expirationDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property expirationDateSpecified() As Boolean
            Get
                Return Me.expirationDateFieldSpecified
            End Get
            Set
                ' The serializer sets this True on read only when an expirationDate element is
                ' present.
                Me.expirationDateFieldSpecified = value
            End Set
        End Property

        Public Property lastModifiedDate() As Date
            Get
                Return Me.lastModifiedDateField
            End Get
            Set
                Me.lastModifiedDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lastModifiedDateSpecified() As Boolean
            Get
                Return Me.lastModifiedDateFieldSpecified
            End Get
            Set
                Me.lastModifiedDateFieldSpecified = value
            End Set
        End Property

        Public Property customForm() As RecordRef
            Get
                Return Me.customFormField
            End Get
            Set
                Me.customFormField = value
            End Set
        End Property

        Public Property createdFrom() As RecordRef
            Get
                ' Returns the createdFrom reference, or Nothing when the response did not carry
                ' one.
                Return Me.createdFromField
            End Get
            Set
                Me.createdFromField = value
            End Set
        End Property

        Public Property tranDate() As Date
            Get
                Return Me.tranDateField
            End Get
            Set
                Me.tranDateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tranDateSpecified() As Boolean
            Get
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property

        Public Property postingPeriod() As RecordRef
            Get
                Return Me.postingPeriodField
            End Get
            Set
                Me.postingPeriodField = value
            End Set
        End Property

        Public Property tranId() As String
            Get
                Return Me.tranIdField
            End Get
            Set
                Me.tranIdField = value
            End Set
        End Property

        Public Property item() As RecordRef
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property

        Public Property buildable() As Double
            Get
                ' Returns buildable as stored. Check buildableSpecified to tell a real 0 from an
                ' absent value.
                Return Me.buildableField
            End Get
            Set
                Me.buildableField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property buildableSpecified() As Boolean
            Get
                Return Me.buildableFieldSpecified
            End Get
            Set
                Me.buildableFieldSpecified = value
            End Set
        End Property

        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
                ' Assigning quantity does not set quantitySpecified. For example, quantity = 2
                ' alone sends nothing, and adding quantitySpecified = True sends the text 2.
                Me.quantityField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantitySpecified() As Boolean
            Get
                Return Me.quantityFieldSpecified
            End Get
            Set
                Me.quantityFieldSpecified = value
            End Set
        End Property

        Public Property units() As RecordRef
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property

        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                ' Like the other value setters, this leaves totalSpecified unchanged.
                Me.totalField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property

        Public Property billOfMaterials() As RecordRef
            Get
                Return Me.billOfMaterialsField
            End Get
            Set
                Me.billOfMaterialsField = value
            End Set
        End Property

        Public Property inventoryDetail() As InventoryDetail
            Get
                Return Me.inventoryDetailField
            End Get
            Set
                Me.inventoryDetailField = value
            End Set
        End Property

        Public Property serialNumbers() As String
            Get
                Return Me.serialNumbersField
            End Get
            Set
                Me.serialNumbersField = value
            End Set
        End Property

        Public Property binNumbers() As String
            Get
                Return Me.binNumbersField
            End Get
            Set
                Me.binNumbersField = value
            End Set
        End Property

        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property

        Public Property department() As RecordRef
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = value
            End Set
        End Property

        Public Property [class]() As RecordRef
            Get
                Return Me.classField
            End Get
            Set
                Me.classField = value
            End Set
        End Property

        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property

        Public Property revision() As RecordRef
            Get
                ' Returns the revision reference exactly as assigned or read.
                Return Me.revisionField
            End Get
            Set
                Me.revisionField = value
            End Set
        End Property

        Public Property billOfMaterialsRevision() As RecordRef
            Get
                Return Me.billOfMaterialsRevisionField
            End Get
            Set
                Me.billOfMaterialsRevisionField = value
            End Set
        End Property

        Public Property memo() As String
            Get
                Return Me.memoField
            End Get
            Set
                Me.memoField = value
            End Set
        End Property

        Public Property componentList() As AssemblyComponentList
            Get
                ' Returns the component list object. Nothing omits the componentList element from
                ' the build.
                Return Me.componentListField
            End Get
            Set
                Me.componentListField = value
            End Set
        End Property

        Public Property accountingBookDetailList() As AccountingBookDetailList
            Get
                Return Me.accountingBookDetailListField
            End Get
            Set
                Me.accountingBookDetailListField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                ' Returns the custom field array, whose entries are written in the core platform
                ' namespace under a customFieldList wrapper.
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property

        ''' <summary>
        ''' internalId is serialized as an attribute of the build element. Nothing leaves the
        ''' attribute out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' After a read, this holds the attribute text as received, or Nothing if the
                ' attribute was absent.
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property

        ''' <summary>
        ''' externalId is likewise an attribute, and Nothing omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Returns the external id string with no check on its format.
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class

End Namespace
