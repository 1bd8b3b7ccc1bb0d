' Defines the SOAP message shapes that XmlSerializer maps to and from the NetSuite 2018_2 web
' service: a credentials header, record references, filters and results for deleted-record
' queries, status reporting, and the read payload of an asynchronous initialize-list job. Every
' class is a property bag over a private field, so all behaviour comes from the serialization
' attributes rather than from code. Each value-typed member that may be absent has a companion
' XmlIgnore'd Boolean. The serializer checks that flag before writing the member and sets it after
' reading, which is how a missing element is told apart from 0, False or a default enum.
' XmlInclude attributes on the abstract bases let members declared as a base type carry the listed
' subclasses, named on the wire by xsi:type. Status and StatusDetail are shared by
' GetDeletedResult, ReadResponseList and ReadResponse to report outcomes.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("passport", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class Passport
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Inheriting SoapHeader lets a client proxy place this object in the SOAP envelope header
        ''' instead of the body. The XmlRoot names that header element passport in the messages
        ''' namespace, while the type itself belongs to the core namespace.
        ''' </summary>
        Private emailField As String
        
        ''' <summary>
        ''' Like email and account, a Nothing value writes no element at all, because XmlSerializer
        ''' skips null reference members that are not marked nullable.
        ''' </summary>
        Private passwordField As String
        
        Private accountField As String
        
        ''' <summary>
        ''' Reuses RecordRef, so the role is identified by the internalId and externalId attributes,
        ''' with the optional type gated by typeSpecified. A Nothing role writes no role element.
        ''' </summary>
        Private roleField As RecordRef
        
        '''<remarks/>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                ' The setter only stores the value; no trimming or validation happens here, so the
                ' string is sent exactly as assigned.
                Me.emailField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property account() As String
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property role() As RecordRef
            Get
                Return Me.roleField
            End Get
            Set
                Me.roleField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomizationRef)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class RecordRef
        Inherits BaseRef
        
        ''' <summary>
        ''' Written as an XML attribute on the reference element. A Nothing string omits the
        ''' attribute, so a reference may carry internalId, externalId, both or neither.
        ''' </summary>
        Private internalIdField As String
        
        Private externalIdField As String
        
        ''' <summary>
        ''' An enum cannot be Nothing and defaults to its first member. The serializer therefore
        ''' writes this attribute only when typeSpecified is True, and otherwise ignores the field's
        ''' value.
        ''' </summary>
        Private typeField As RecordType
        
        ''' <summary>
        ''' XmlSerializer finds this flag by the memberSpecified naming pattern. On write it gates
        ''' the type attribute, and on read it is set True only when the attribute was present.
        ''' Example: if type is assigned but this flag stays False, the output is the element with
        ''' its id attributes and no type attribute.
        ''' </summary>
        Private typeFieldSpecified As Boolean
        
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property type() As RecordType
            Get
                Return Me.typeField
            End Get
            Set
                ' Assigning type does not change typeSpecified. A caller who sets a type must also
                ' set typeSpecified to True, or the value is dropped when the object is
                ' serialized.
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property typeSpecified() As Boolean
            Get
                Return Me.typeFieldSpecified
            End Get
            Set
                Me.typeFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InitializeAuxRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InitializeRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomTransactionRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomRecordRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RecordRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomizationRef)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class BaseRef
        
        ''' <summary>
        ''' This field is shared by every reference subtype. BaseRef's XmlInclude list registers six
        ''' subclasses, so a member declared as BaseRef can hold any of them, written with an
        ''' xsi:type naming the concrete class. Unlike the RecordRef ids, name is written as a child
        ''' element rather than an attribute.
        ''' </summary>
        Private nameField As String
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DeletedRecord
        
        ''' <summary>
        ''' When the response has no deletedDate element, this keeps Date.MinValue. Only
        ''' deletedDateSpecified shows whether a real date arrived.
        ''' </summary>
        Private deletedDateField As Date
        
        Private deletedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Declared as the abstract BaseRef, so on read the serializer picks the concrete class
        ''' from the element's xsi:type. That type must be one of those listed in BaseRef's
        ''' XmlInclude attributes for the mapping to succeed.
        ''' </summary>
        Private recordField As BaseRef
        
        '''<remarks/>
        Public Property deletedDate() As Date
            Get
                Return Me.deletedDateField
            End Get
            Set
                Me.deletedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property deletedDateSpecified() As Boolean
            Get
                Return Me.deletedDateFieldSpecified
            End Get
            Set
                Me.deletedDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property record() As BaseRef
            Get
                Return Me.recordField
            End Get
            Set
                Me.recordField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetDeletedResult
        
        ''' <summary>
        ''' Carries the call's outcome separately from the paging counters below. Those counters
        ''' have their own Specified flags and are not derived from this status.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Each of the four paging integers pairs with a Specified flag. After a read, an absent
        ''' counter is 0 with its flag False, while a real empty result reads as 0 with its flag
        ''' True.
        ''' </summary>
        Private totalRecordsField As Integer
        
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Only read back from the response; nothing here checks it against the length of
        ''' deletedRecordList or recomputes totalPages from totalRecords.
        ''' </summary>
        Private pageSizeField As Integer
        
        Private pageSizeFieldSpecified As Boolean
        
        Private totalPagesField As Integer
        
        Private totalPagesFieldSpecified As Boolean
        
        ''' <summary>
        ''' Identifies which page the current deletedRecordList holds. Its numbering comes from the
        ''' response, and this class applies no bounds check against totalPages.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private pageIndexFieldSpecified As Boolean
        
        ''' <summary>
        ''' XmlArrayItem makes this a wrapper element deletedRecordList with one deletedRecord child
        ''' per entry, and IsNullable False writes no xsi:nil entries for Nothing items. A missing
        ''' wrapper leaves the array Nothing rather than empty, so callers must handle both.
        ''' </summary>
        Private deletedRecordListField() As DeletedRecord
        
        '''<remarks/>
        Public Property status() As Status
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pageSizeSpecified() As Boolean
            Get
                Return Me.pageSizeFieldSpecified
            End Get
            Set
                Me.pageSizeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalPages() As Integer
            Get
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalPagesSpecified() As Boolean
            Get
                Return Me.totalPagesFieldSpecified
            End Get
            Set
                Me.totalPagesFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pageIndexSpecified() As Boolean
            Get
                Return Me.pageIndexFieldSpecified
            End Get
            Set
                Me.pageIndexFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("deletedRecord", IsNullable:=false)>  _
        Public Property deletedRecordList() As DeletedRecord()
            Get
                ' Returns the stored array reference itself, so changing its elements changes this
                ' result object.
                Return Me.deletedRecordListField
            End Get
            Set
                Me.deletedRecordListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class Status
        
        ''' <summary>
        ''' Unlike deletedRecordList, XmlElement on an array flattens it: each detail becomes a
        ''' sibling statusDetail element directly inside status, with no wrapper. When there are no
        ''' details this stays Nothing.
        ''' </summary>
        Private statusDetailField() As StatusDetail
        
        ''' <summary>
        ''' Written as an isSuccess attribute on the status element, but only when
        ''' isSuccessSpecified is True. A response without the attribute reads as False with the
        ''' flag False, so False alone does not tell an absent attribute from an explicit failure.
        ''' </summary>
        Private isSuccessField As Boolean
        
        Private isSuccessFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("statusDetail")>  _
        Public Property statusDetail() As StatusDetail()
            Get
                Return Me.statusDetailField
            End Get
            Set
                Me.statusDetailField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property isSuccess() As Boolean
            Get
                Return Me.isSuccessField
            End Get
            Set
                Me.isSuccessField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property isSuccessSpecified() As Boolean
            Get
                Return Me.isSuccessFieldSpecified
            End Get
            Set
                Me.isSuccessFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class StatusDetail
        
        ''' <summary>
        ''' The code element is written only when codeSpecified is True. On read, an absent code
        ''' leaves the enum at its first member with the flag False.
        ''' </summary>
        Private codeField As StatusDetailCodeType
        
        Private codeFieldSpecified As Boolean
        
        ''' <summary>
        ''' A plain element holding the response text; Nothing omits it.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' Serialized as a child element rather than an attribute, and gated by
        ''' afterSubmitFailedSpecified in the same way as code.
        ''' </summary>
        Private afterSubmitFailedField As Boolean
        
        Private afterSubmitFailedFieldSpecified As Boolean
        
        ''' <summary>
        ''' Initialized to ERROR to match the DefaultValue on the type property. XmlSerializer omits
        ''' the attribute when the value equals ERROR and leaves this field untouched when the
        ''' attribute is missing, so a detail with no type attribute reads as ERROR. That pairing is
        ''' why type needs no Specified flag. Any other value is written as a type attribute.
        ''' </summary>
        Private typeField As StatusDetailType = StatusDetailType.ERROR
        
        '''<remarks/>
        Public Property code() As StatusDetailCodeType
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property codeSpecified() As Boolean
            Get
                Return Me.codeFieldSpecified
            End Get
            Set
                Me.codeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property afterSubmitFailed() As Boolean
            Get
                Return Me.afterSubmitFailedField
            End Get
            Set
                Me.afterSubmitFailedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property afterSubmitFailedSpecified() As Boolean
            Get
                Return Me.afterSubmitFailedFieldSpecified
            End Get
            Set
                Me.afterSubmitFailedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(),  _
         System.ComponentModel.DefaultValueAttribute(StatusDetailType.ERROR)>  _
        Public Property type() As StatusDetailType
            Get
                Return Me.typeField
            End Get
            Set
                ' Assigning ERROR looks the same on the wire as never assigning type, because the
                ' attribute is dropped either way.
                Me.typeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetDeletedFilter
        
        ''' <summary>
        ''' Each criterion is an optional search-field object, and a Nothing criterion writes no
        ''' element. Setting several places them all inside the same filter element.
        ''' </summary>
        Private deletedDateField As SearchDateField
        
        ''' <summary>
        ''' Uses the multi-select enum field, so one filter can list several type values as repeated
        ''' searchValue elements.
        ''' </summary>
        Private typeField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' A single-string criterion whose match mode is carried by its own operator attribute.
        ''' </summary>
        Private scriptIdField As SearchStringField
        
        '''<remarks/>
        Public Property deletedDate() As SearchDateField
            Get
                Return Me.deletedDateField
            End Get
            Set
                Me.deletedDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property type() As SearchEnumMultiSelectField
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property scriptId() As SearchStringField
            Get
                Return Me.scriptIdField
            End Get
            Set
                Me.scriptIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SearchEnumMultiSelectField
        
        ''' <summary>
        ''' Flattened like statusDetail: each string becomes its own searchValue element. The
        ''' strings are sent as raw text and are not checked against any enum here.
        ''' </summary>
        Private searchValueField() As String
        
        ''' <summary>
        ''' The property name is bracketed because Operator is a Visual Basic keyword. The XML
        ''' attribute is still named operator.
        ''' </summary>
        Private operatorField As SearchEnumMultiSelectFieldOperator
        
        ''' <summary>
        ''' While this is False, no operator attribute is sent, whatever value the operator field
        ''' holds.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("searchValue")>  _
        Public Property searchValue() As String()
            Get
                Return Me.searchValueField
            End Get
            Set
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchEnumMultiSelectFieldOperator
            Get
                Return Me.operatorField
            End Get
            Set
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                Return Me.operatorFieldSpecified
            End Get
            Set
                Me.operatorFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SearchStringField
        
        Private searchValueField As String
        
        ''' <summary>
        ''' Written as an attribute on the field element, so it travels alongside the searchValue
        ''' child.
        ''' </summary>
        Private operatorField As SearchStringFieldOperator
        
        ''' <summary>
        ''' Same gating as the multi-select operator: the attribute is emitted only when this is
        ''' True.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property searchValue() As String
            Get
                Return Me.searchValueField
            End Get
            Set
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchStringFieldOperator
            Get
                Return Me.operatorField
            End Get
            Set
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                Return Me.operatorFieldSpecified
            End Get
            Set
                Me.operatorFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncInitializeListResult)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncSearchResult)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncGetListResult)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncDeleteListResult)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncUpsertListResult)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncUpdateListResult)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AsyncAddListResult)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class AsyncResult
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncInitializeListResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' This class is one of seven AsyncResult subclasses registered by XmlInclude on the
        ''' abstract AsyncResult. A value declared as AsyncResult becomes this class when its
        ''' xsi:type names it, and its records are then reached through this list.
        ''' </summary>
        Private readResponseListField As ReadResponseList
        
        '''<remarks/>
        Public Property readResponseList() As ReadResponseList
            Get
                Return Me.readResponseListField
            End Get
            Set
                Me.readResponseListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ReadResponseList
        
        ''' <summary>
        ''' The status element is qualified with the core namespace, although this class sits in the
        ''' messages namespace, which matches where the Status type is declared. An element under
        ''' the wrong namespace would not match this member and would leave it Nothing.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Flattened into repeated readResponse elements. Each item carries its own status, apart
        ''' from the list-level status above.
        ''' </summary>
        Private readResponseField() As ReadResponse
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
        Public Property status() As Status
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("readResponse")>  _
        Public Property readResponse() As ReadResponse()
            Get
                Return Me.readResponseField
            End Get
            Set
                Me.readResponseField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ReadResponse
        
        ''' <summary>
        ''' Qualified with the core namespace for the same reason as ReadResponseList.status. It
        ''' reports the result for this one item.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Record is declared elsewhere, and the serializer chooses its concrete class from
        ''' xsi:type on read. An absent record element leaves this Nothing, so callers need a null
        ''' check before using it.
        ''' </summary>
        Private recordField As Record
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
        Public Property status() As Status
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property record() As Record
            Get
                Return Me.recordField
            End Get
            Set
                Me.recordField = value
            End Set
        End Property
    End Class
    
End Namespace
