' Types of the NetSuite SuiteTalk 2018.2 proxy (com.netsuite.webservices) that the generated slices
' use and do not hold, written in the slices' style. Each class keeps the XML namespace of its schema.
'
' This file: the records and sublists the program reads and writes, and the line types of the other records.

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' A customer record. The download lists read companyName and internalId; subsidiary is the
    ''' primary subsidiary that GetCustomerList compares.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class Customer
        Inherits Record
        
        ''' <summary>
        ''' A plain string element. Nothing leaves it out when the record is written, and it stays
        ''' Nothing when a customer is read without a companyName element.
        ''' </summary>
        Private companyNameField As String
        
        ''' <summary>
        ''' A reference written as a subsidiary child element in the relationships namespace of this
        ''' type. Nothing omits it entirely.
        ''' </summary>
        Private subsidiaryField As RecordRef
        
        ''' <summary>
        ''' The XmlAttribute on its property makes internalId an attribute of the record element,
        ''' not a child element. For example, internalId = "42" is written as internalId="42" on the
        ''' customer element.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Also an attribute of the record element. Nothing leaves the attribute off, so a customer
        ''' can be written with only one of the two ids.
        ''' </summary>
        Private externalIdField As String
        
        '''<remarks/>
        Public Property companyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returned exactly as read from the attribute text, with no numeric conversion.
                ' Any comparison made on it is a string comparison.
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A vendor record, read by GetVendorList for its companyName and internalId; subsidiary is the
    ''' field its subsidiary criterion names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class Vendor
        Inherits Record
        
        ''' <summary>
        ''' Same layout as Customer.companyName. Vendor is a separate type, so vendor records in the
        ''' relationships namespace deserialize into this class and not into Customer.
        ''' </summary>
        Private companyNameField As String
        
        ''' <summary>
        ''' Reference to the vendor's subsidiary, as a child element. It stays Nothing when a read
        ''' vendor carries no subsidiary element.
        ''' </summary>
        Private subsidiaryField As RecordRef
        
        ''' <summary>
        ''' Serialized as an attribute of the vendor element, like Customer.internalId, and kept as
        ''' text.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Optional attribute. Nothing means no externalId attribute is written.
        ''' </summary>
        Private externalIdField As String
        
        '''<remarks/>
        Public Property companyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A sales invoice. Totals are only sent while their Specified flags are True, so the sync
    ''' leaves them for the service to work out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class Invoice
        Inherits Record
        
        ''' <summary>
        ''' Reference to the invoice's entity, as a child element. Nothing leaves the invoice
        ''' without an entity element.
        ''' </summary>
        Private entityField As RecordRef
        
        ''' <summary>
        ''' A Date cannot be Nothing, so this starts at Date's default value. That value stays out
        ''' of the XML only because tranDateSpecified starts False.
        ''' </summary>
        Private tranDateField As Date
        
        ''' <summary>
        ''' Set True together with tranDate to send a date. When an invoice is read, XmlSerializer
        ''' sets it True if a tranDate element arrived; otherwise it stays False and tranDate keeps
        ''' its default.
        ''' </summary>
        Private tranDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' String element that is left out while Nothing.
        ''' </summary>
        Private tranIdField As String
        
        ''' <summary>
        ''' Reference element. A Nothing subsidiary is omitted, not sent empty.
        ''' </summary>
        Private subsidiaryField As RecordRef
        
        ''' <summary>
        ''' Reference element, treated like subsidiary: Nothing omits it.
        ''' </summary>
        Private locationField As RecordRef
        
        ''' <summary>
        ''' A reference, not an enum or string, so an approval status is set through a RecordRef
        ''' like the other references.
        ''' </summary>
        Private approvalStatusField As RecordRef
        
        ''' <summary>
        ''' Double backing for subTotal. It is written only while subTotalSpecified is True.
        ''' </summary>
        Private subTotalField As Double
        
        ''' <summary>
        ''' Flag for subTotal, kept out of the XML by XmlIgnore and filled in by the serializer on
        ''' read.
        ''' </summary>
        Private subTotalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for taxTotal, gated by taxTotalSpecified in the same way.
        ''' </summary>
        Private taxTotalField As Double
        
        ''' <summary>
        ''' Flag for taxTotal. The three total flags are independent, so any mix of totals can be
        ''' present.
        ''' </summary>
        Private taxTotalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for total. Its zero default reaches the XML only if totalSpecified is
        ''' set.
        ''' </summary>
        Private totalField As Double
        
        ''' <summary>
        ''' After an invoice is read, each total whose element came back has its flag set True.
        ''' Sending that same object in a later write would therefore carry those totals unless the
        ''' flags are cleared first.
        ''' </summary>
        Private totalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing leaves the itemList element out entirely. That is a different message from an
        ''' itemList with no item children.
        ''' </summary>
        Private itemListField As InvoiceItemList
        
        ''' <summary>
        ''' XmlArrayItem makes this a customFieldList wrapper with one customField child per entry.
        ''' The children are in the core namespace, while the wrapper stays in the sales namespace
        ''' of this type.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Serialized as an attribute of the invoice element, not as a child element.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Optional attribute, omitted while Nothing.
        ''' </summary>
        Private externalIdField As String
        
        '''<remarks/>
        Public Property entity() As RecordRef
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranDate() As Date
            Get
                Return Me.tranDateField
            End Get
            Set
                ' Storing a date here does not set tranDateSpecified. Both must be assigned, or
                ' the date is not sent.
                Me.tranDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property tranDateSpecified() As Boolean
            Get
                Return Me.tranDateFieldSpecified
            End Get
            Set
                Me.tranDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranId() As String
            Get
                Return Me.tranIdField
            End Get
            Set
                Me.tranIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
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
        Public Property approvalStatus() As RecordRef
            Get
                Return Me.approvalStatusField
            End Get
            Set
                Me.approvalStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subTotal() As Double
            Get
                Return Me.subTotalField
            End Get
            Set
                ' Example: subTotal = 250.0 with subTotalSpecified still False sends no subTotal
                ' element at all.
                Me.subTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property subTotalSpecified() As Boolean
            Get
                Return Me.subTotalFieldSpecified
            End Get
            Set
                Me.subTotalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxTotal() As Double
            Get
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxTotalSpecified() As Boolean
            Get
                Return Me.taxTotalFieldSpecified
            End Get
            Set
                Me.taxTotalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemList() As InvoiceItemList
            Get
                Return Me.itemListField
            End Get
            Set
                Me.itemListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                ' Replaces the whole array reference. Nothing removes the customFieldList wrapper
                ' from the output.
                Me.customFieldListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' With replaceAll True (the default, then not written) the sent lines replace all lines of the
    ''' invoice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class InvoiceItemList
        
        ''' <summary>
        ''' XmlElement("item") writes each InvoiceItem as a repeated item element directly under
        ''' itemList, with no inner wrapper. Array order is element order.
        ''' </summary>
        Private itemField() As InvoiceItem
        
        ''' <summary>
        ''' Initialized True to match the DefaultValue(true) on its property, so the replaceAll
        ''' attribute is written only when False. The initializer also runs when the serializer
        ''' constructs the object, so a list read without the attribute holds True.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("item")>  _
        Public Property item() As InvoiceItem()
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                ' Setting False is the only way to make a replaceAll="false" attribute appear on
                ' the itemList element.
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class InvoiceItem
        
        ''' <summary>
        ''' Reference to the item on this line, as a child element. Nothing omits it.
        ''' </summary>
        Private itemField As RecordRef
        
        ''' <summary>
        ''' Long backing for line. Its zero default is never written on its own.
        ''' </summary>
        Private lineField As Long
        
        ''' <summary>
        ''' Only when this flag is True does a line element appear. A read line that carried a line
        ''' number has it set True by the serializer.
        ''' </summary>
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Free-text line description, left out while Nothing.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' Double backing for quantity. Fractional quantities are carried as written.
        ''' </summary>
        Private quantityField As Double
        
        ''' <summary>
        ''' Flag for quantity, outside the XML because of XmlIgnore.
        ''' </summary>
        Private quantityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for grossAmt, sent only with grossAmtSpecified set.
        ''' </summary>
        Private grossAmtField As Double
        
        ''' <summary>
        ''' Flag for grossAmt. Setting grossAmt without it leaves the amount off the line.
        ''' </summary>
        Private grossAmtFieldSpecified As Boolean
        
        ''' <summary>
        ''' Line-level custom fields, serialized with the same customFieldList wrapper and
        ''' core-namespace customField children as Invoice.customFieldList.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property item() As RecordRef
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                ' Clearing this flag after a read drops the line number from the next write, even
                ' though the line value itself is still stored.
                Me.lineFieldSpecified = value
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
        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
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
                ' Example: quantity = 3 with this flag set True writes a quantity element with the
                ' value 3. With the flag False, the line carries no quantity.
                Me.quantityFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grossAmt() As Double
            Get
                Return Me.grossAmtField
            End Get
            Set
                Me.grossAmtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property grossAmtSpecified() As Boolean
            Get
                Return Me.grossAmtFieldSpecified
            End Get
            Set
                Me.grossAmtFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A purchase order. The sync finds it by the job reference custom field and sends it back with
    ''' its lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class PurchaseOrder
        Inherits Record
        
        ''' <summary>
        ''' Date backing for createdDate. It reaches the XML only while createdDateSpecified is
        ''' True.
        ''' </summary>
        Private createdDateField As Date
        
        ''' <summary>
        ''' Starts False, so a new PurchaseOrder sends no createdDate. The serializer sets it True
        ''' when a read order includes the element.
        ''' </summary>
        Private createdDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference to the order's entity, as a child element in the purchases namespace.
        ''' </summary>
        Private entityField As RecordRef
        
        ''' <summary>
        ''' Reference element, omitted while Nothing.
        ''' </summary>
        Private subsidiaryField As RecordRef
        
        ''' <summary>
        ''' A reference, like Invoice.approvalStatus, not an enum value.
        ''' </summary>
        Private approvalStatusField As RecordRef
        
        ''' <summary>
        ''' String element, omitted while Nothing.
        ''' </summary>
        Private tranIdField As String
        
        ''' <summary>
        ''' Date backing for dueDate, paired with dueDateSpecified.
        ''' </summary>
        Private dueDateField As Date
        
        ''' <summary>
        ''' Flag for dueDate. Independent of createdDateSpecified, so either date can be sent alone.
        ''' </summary>
        Private dueDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference element, omitted while Nothing.
        ''' </summary>
        Private departmentField As RecordRef
        
        ''' <summary>
        ''' Reference element, omitted while Nothing.
        ''' </summary>
        Private locationField As RecordRef
        
        ''' <summary>
        ''' Double backing for subTotal, gated by subTotalSpecified.
        ''' </summary>
        Private subTotalField As Double
        
        ''' <summary>
        ''' Flag for subTotal, excluded from the XML by XmlIgnore.
        ''' </summary>
        Private subTotalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for taxTotal, gated by taxTotalSpecified.
        ''' </summary>
        Private taxTotalField As Double
        
        ''' <summary>
        ''' Flag for taxTotal.
        ''' </summary>
        Private taxTotalFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for total, gated by totalSpecified.
        ''' </summary>
        Private totalField As Double
        
        ''' <summary>
        ''' As with Invoice, a read order whose totals came back has these flags True. Sending the
        ''' same object back writes those totals again unless the flags are cleared.
        ''' </summary>
        Private totalFieldSpecified As Boolean
        
        ''' <summary>
        ''' The order's lines. Nothing omits the itemList element, so the write carries no line
        ''' changes at all.
        ''' </summary>
        Private itemListField As PurchaseOrderItemList
        
        ''' <summary>
        ''' Same wrapper scheme as the other customFieldList members: a customFieldList element
        ''' holding core-namespace customField children.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        ''' <summary>
        ''' Attribute of the purchase order element, kept as text.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Optional attribute, omitted while Nothing.
        ''' </summary>
        Private externalIdField As String
        
        '''<remarks/>
        Public Property createdDate() As Date
            Get
                Return Me.createdDateField
            End Get
            Set
                Me.createdDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property createdDateSpecified() As Boolean
            Get
                Return Me.createdDateFieldSpecified
            End Get
            Set
                ' Setting this True on a new order writes whatever createdDate holds, including
                ' Date's default value if createdDate was never assigned.
                Me.createdDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property entity() As RecordRef
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As RecordRef
            Get
                Return Me.subsidiaryField
            End Get
            Set
                Me.subsidiaryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property approvalStatus() As RecordRef
            Get
                Return Me.approvalStatusField
            End Get
            Set
                Me.approvalStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tranId() As String
            Get
                Return Me.tranIdField
            End Get
            Set
                Me.tranIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dueDate() As Date
            Get
                Return Me.dueDateField
            End Get
            Set
                Me.dueDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dueDateSpecified() As Boolean
            Get
                Return Me.dueDateFieldSpecified
            End Get
            Set
                Me.dueDateFieldSpecified = value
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
        Public Property location() As RecordRef
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subTotal() As Double
            Get
                Return Me.subTotalField
            End Get
            Set
                Me.subTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property subTotalSpecified() As Boolean
            Get
                Return Me.subTotalFieldSpecified
            End Get
            Set
                Me.subTotalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxTotal() As Double
            Get
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxTotalSpecified() As Boolean
            Get
                Return Me.taxTotalFieldSpecified
            End Get
            Set
                Me.taxTotalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property total() As Double
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalSpecified() As Boolean
            Get
                Return Me.totalFieldSpecified
            End Get
            Set
                Me.totalFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property itemList() As PurchaseOrderItemList
            Get
                Return Me.itemListField
            End Get
            Set
                Me.itemListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                Return Me.externalIdField
            End Get
            Set
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class PurchaseOrderItemList
        
        ''' <summary>
        ''' Each PurchaseOrderItem is written as a repeated item element under itemList, in array
        ''' order, with no further wrapper.
        ''' </summary>
        Private itemField() As PurchaseOrderItem
        
        ''' <summary>
        ''' Matches the DefaultValue(true) on its property: True is never written and False becomes
        ''' a replaceAll="false" attribute. A list built by the serializer from XML without the
        ''' attribute stays True because this initializer has already run.
        ''' </summary>
        Private replaceAllField As Boolean = true
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("item")>  _
        Public Property item() As PurchaseOrderItem()
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property replaceAll() As Boolean
            Get
                Return Me.replaceAllField
            End Get
            Set
                Me.replaceAllField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One line of a purchase order. line identifies an existing line when the order is updated
    ''' with replaceAll False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class PurchaseOrderItem
        
        ''' <summary>
        ''' Reference to the item on this line, as a child element.
        ''' </summary>
        Private itemField As RecordRef
        
        ''' <summary>
        ''' Long backing for line, sent only while lineSpecified is True.
        ''' </summary>
        Private lineField As Long
        
        ''' <summary>
        ''' Flag for line, set by the serializer when a read order line carried a line number.
        ''' </summary>
        Private lineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for quantityReceived, paired with quantityReceivedSpecified.
        ''' </summary>
        Private quantityReceivedField As Double
        
        ''' <summary>
        ''' True after a read that included quantityReceived. Sending the line back then writes that
        ''' value too.
        ''' </summary>
        Private quantityReceivedFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for quantityBilled, paired with quantityBilledSpecified.
        ''' </summary>
        Private quantityBilledField As Double
        
        ''' <summary>
        ''' Flag for quantityBilled, with the same read-then-write effect as
        ''' quantityReceivedSpecified.
        ''' </summary>
        Private quantityBilledFieldSpecified As Boolean
        
        ''' <summary>
        ''' Free-text description, omitted while Nothing.
        ''' </summary>
        Private descriptionField As String
        
        ''' <summary>
        ''' Double backing for quantity on the order line.
        ''' </summary>
        Private quantityField As Double
        
        ''' <summary>
        ''' Flag for quantity. Without it the line carries no quantity element.
        ''' </summary>
        Private quantityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for taxAmount, gated by taxAmountSpecified.
        ''' </summary>
        Private taxAmountField As Double
        
        ''' <summary>
        ''' Flag for taxAmount.
        ''' </summary>
        Private taxAmountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for taxRate1. The two tax rates are separate members, each with its own
        ''' flag.
        ''' </summary>
        Private taxRate1Field As Double
        
        ''' <summary>
        ''' Flag for taxRate1.
        ''' </summary>
        Private taxRate1FieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for taxRate2.
        ''' </summary>
        Private taxRate2Field As Double
        
        ''' <summary>
        ''' Flag for taxRate2, independent of taxRate1Specified.
        ''' </summary>
        Private taxRate2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for grossAmt, gated by grossAmtSpecified.
        ''' </summary>
        Private grossAmtField As Double
        
        ''' <summary>
        ''' Flag for grossAmt.
        ''' </summary>
        Private grossAmtFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Boolean whose False default cannot be told apart from unset by its value alone. Only
        ''' matchBillToReceiptSpecified shows whether it is sent.
        ''' </summary>
        Private matchBillToReceiptField As Boolean
        
        ''' <summary>
        ''' With this True and matchBillToReceipt False, an explicit false is written. With it
        ''' False, the element is left out.
        ''' </summary>
        Private matchBillToReceiptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Line-level custom fields in the shared customFieldList and customField layout.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property item() As RecordRef
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property line() As Long
            Get
                Return Me.lineField
            End Get
            Set
                Me.lineField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property lineSpecified() As Boolean
            Get
                Return Me.lineFieldSpecified
            End Get
            Set
                Me.lineFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantityReceived() As Double
            Get
                Return Me.quantityReceivedField
            End Get
            Set
                Me.quantityReceivedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityReceivedSpecified() As Boolean
            Get
                Return Me.quantityReceivedFieldSpecified
            End Get
            Set
                Me.quantityReceivedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property quantityBilled() As Double
            Get
                Return Me.quantityBilledField
            End Get
            Set
                Me.quantityBilledField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property quantityBilledSpecified() As Boolean
            Get
                Return Me.quantityBilledFieldSpecified
            End Get
            Set
                Me.quantityBilledFieldSpecified = value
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
        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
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
        Public Property taxAmount() As Double
            Get
                Return Me.taxAmountField
            End Get
            Set
                Me.taxAmountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxAmountSpecified() As Boolean
            Get
                Return Me.taxAmountFieldSpecified
            End Get
            Set
                Me.taxAmountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxRate1() As Double
            Get
                Return Me.taxRate1Field
            End Get
            Set
                Me.taxRate1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate1Specified() As Boolean
            Get
                Return Me.taxRate1FieldSpecified
            End Get
            Set
                Me.taxRate1FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property taxRate2() As Double
            Get
                Return Me.taxRate2Field
            End Get
            Set
                Me.taxRate2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property taxRate2Specified() As Boolean
            Get
                Return Me.taxRate2FieldSpecified
            End Get
            Set
                Me.taxRate2FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property grossAmt() As Double
            Get
                Return Me.grossAmtField
            End Get
            Set
                Me.grossAmtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property grossAmtSpecified() As Boolean
            Get
                Return Me.grossAmtFieldSpecified
            End Get
            Set
                Me.grossAmtFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property matchBillToReceipt() As Boolean
            Get
                Return Me.matchBillToReceiptField
            End Get
            Set
                Me.matchBillToReceiptField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property matchBillToReceiptSpecified() As Boolean
            Get
                Return Me.matchBillToReceiptFieldSpecified
            End Get
            Set
                Me.matchBillToReceiptFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One line of an item receipt. orderLine is the line of the purchase order it receives;
    ''' itemReceive False leaves the line out of the receipt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ItemReceiptItem
        
        ''' <summary>
        ''' Boolean backing for itemReceive. Its False default is sent only when
        ''' itemReceiveSpecified is True.
        ''' </summary>
        Private itemReceiveField As Boolean
        
        ''' <summary>
        ''' Starts False, so a new receipt line says nothing about itemReceive until this flag is
        ''' set.
        ''' </summary>
        Private itemReceiveFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference to the received item, as a child element.
        ''' </summary>
        Private itemField As RecordRef
        
        ''' <summary>
        ''' Long backing for orderLine. Its zero default is kept out of the XML while
        ''' orderLineSpecified is False.
        ''' </summary>
        Private orderLineField As Long
        
        ''' <summary>
        ''' Must be True for orderLine to be written, and is set True by the serializer when a read
        ''' line carried it.
        ''' </summary>
        Private orderLineFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double backing for the received quantity.
        ''' </summary>
        Private quantityField As Double
        
        ''' <summary>
        ''' Flag for quantity. Example: quantity = 2 with this flag True writes a quantity element
        ''' of 2.
        ''' </summary>
        Private quantityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same customFieldList wrapper with core-namespace customField children as the other line
        ''' types.
        ''' </summary>
        Private customFieldListField() As CustomFieldRef
        
        '''<remarks/>
        Public Property itemReceive() As Boolean
            Get
                Return Me.itemReceiveField
            End Get
            Set
                ' Assigning True here alone does not send it. itemReceiveSpecified must also be
                ' set.
                Me.itemReceiveField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property itemReceiveSpecified() As Boolean
            Get
                Return Me.itemReceiveFieldSpecified
            End Get
            Set
                Me.itemReceiveFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property item() As RecordRef
            Get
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
                ' Stores only the number. orderLineSpecified must be set separately for the line
                ' reference to be written.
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
        Public Property quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set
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
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As CustomFieldRef()
            Get
                Return Me.customFieldListField
            End Get
            Set
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class TimeItem
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class Partners
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:bank_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class DepositPayment
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class AccountLocalizations
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class ExpenseCategoryRates
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class AssemblyComponent
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customization_2018_2.setup.webservices.netsuite.com")>  _
    Partial Public Class CustomTransactionLine
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class InventoryAdjustmentInventory
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class IssueRelatedIssues
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:purchases_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class VendorCreditItem
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum AccountType
        
        '''<remarks/>
        _accountsPayable
        
        '''<remarks/>
        _accountsReceivable
        
        '''<remarks/>
        _bank
        
        '''<remarks/>
        _costOfGoodsSold
        
        '''<remarks/>
        _creditCard
        
        '''<remarks/>
        _deferredExpense
        
        '''<remarks/>
        _deferredRevenue
        
        '''<remarks/>
        _equity
        
        '''<remarks/>
        _expense
        
        '''<remarks/>
        _fixedAsset
        
        '''<remarks/>
        _income
        
        '''<remarks/>
        _longTermLiability
        
        '''<remarks/>
        _nonPosting
        
        '''<remarks/>
        _otherAsset
        
        '''<remarks/>
        _otherCurrentAsset
        
        '''<remarks/>
        _otherCurrentLiability
        
        '''<remarks/>
        _otherExpense
        
        '''<remarks/>
        _otherIncome
        
        '''<remarks/>
        _statistical
        
        '''<remarks/>
        _unbilledReceivable
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum ConsolidatedRate
        
        '''<remarks/>
        _average
        
        '''<remarks/>
        _current
        
        '''<remarks/>
        _historical
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum ItemCostEstimateType
        
        '''<remarks/>
        _averageCost
        
        '''<remarks/>
        _custom
        
        '''<remarks/>
        _itemDefinedCost
        
        '''<remarks/>
        _lastPurchasePrice
        
        '''<remarks/>
        _purchasePrice
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum VsoeDeferral
        
        '''<remarks/>
        _deferBundleUntilDelivered
        
        '''<remarks/>
        _deferUntilItemDelivered
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum VsoePermitDiscount
        
        '''<remarks/>
        _asAllowed
        
        '''<remarks/>
        _never
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.accounting_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum VsoeSopGroup
        
        '''<remarks/>
        _exclude
        
        '''<remarks/>
        _normal
        
        '''<remarks/>
        _software
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.support_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum SolutionStatus
        
        '''<remarks/>
        _approved
        
        '''<remarks/>
        _unapproved
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.support_2018_2.lists.webservices.netsuite.com")>  _
    Public Enum SupportCaseStatusStage
        
        '''<remarks/>
        _closed
        
        '''<remarks/>
        _escalated
        
        '''<remarks/>
        _open
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.inventory_2018_2.transactions.webservices.netsuite.com")>  _
    Public Enum TransferOrderItemCommitInventory
        
        '''<remarks/>
        _availableQty
        
        '''<remarks/>
        _completeQty
        
        '''<remarks/>
        _doNotCommit
    End Enum
    
End Namespace
