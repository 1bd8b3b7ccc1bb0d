' Types of the NetSuite SuiteTalk 2018.2 proxy (com.netsuite.webservices) that the generated slices
' use and do not hold, written in the slices' style. Each class keeps the XML namespace of its schema.
'
' This file: the SOAP headers and the responses of the platform messages namespace.

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' The application id, sent as a header with password (passport) login.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("applicationInfo", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class ApplicationInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Backing value for applicationId. It is written as the applicationId child of the
        ''' applicationInfo header element. A string needs no Specified flag, because XmlSerializer
        ''' leaves out a member that is Nothing, so with no id set the header carries no
        ''' applicationId child.
        ''' </summary>
        Private applicationIdField As String
        
        '''<remarks/>
        Public Property applicationId() As String
            Get
                ' The getter returns the stored reference unchanged, with no trimming or
                ' validation, so whatever string was assigned is exactly what gets serialized.
                Return Me.applicationIdField
            End Get
            Set
                Me.applicationIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("partnerInfo", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class PartnerInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Same pattern as applicationIdField, but under the partnerInfo root element. Because the
        ''' class derives from SoapHeader, it is serialized into the SOAP Header block instead of
        ''' the Body, in the messages namespace named on its XmlRoot.
        ''' </summary>
        Private partnerIdField As String
        
        '''<remarks/>
        Public Property partnerId() As String
            Get
                Return Me.partnerIdField
            End Get
            Set
                ' Stores the value as given. An assignment of Nothing removes the partnerId child
                ' from the next serialized header.
                Me.partnerIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Write preferences. With warningAsError False a request that only warns still succeeds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("preferences", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class Preferences
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Backing value for warningAsError. A Boolean cannot be Nothing, so XmlSerializer uses the
        ''' paired warningAsErrorSpecified flag to decide whether the element is written at all.
        ''' </summary>
        Private warningAsErrorField As Boolean
        
        ''' <summary>
        ''' Starts False, so a freshly constructed Preferences sends neither preference. XmlIgnore
        ''' on its property keeps the flag itself out of the XML, while XmlSerializer still finds it
        ''' through the NameSpecified naming rule.
        ''' </summary>
        Private warningAsErrorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Works like warningAsErrorField and is paired with ignoreReadOnlyFieldsSpecified. The two
        ''' flags are independent, so either preference can be sent without the other.
        ''' </summary>
        Private ignoreReadOnlyFieldsField As Boolean
        
        ''' <summary>
        ''' Example: ignoreReadOnlyFields = True with this flag left False writes nothing for the
        ''' preference. Setting the flag True as well writes an ignoreReadOnlyFields element with
        ''' the value true.
        ''' </summary>
        Private ignoreReadOnlyFieldsFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property warningAsError() As Boolean
            Get
                Return Me.warningAsErrorField
            End Get
            Set
                ' The setter only stores the value and does not touch warningAsErrorSpecified.
                ' Callers must set both, or the assignment has no effect on the outgoing header.
                Me.warningAsErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property warningAsErrorSpecified() As Boolean
            Get
                Return Me.warningAsErrorFieldSpecified
            End Get
            Set
                ' Setting this True while warningAsError is still False sends an explicit false
                ' element. That is a different message from one that leaves the element out.
                Me.warningAsErrorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ignoreReadOnlyFields() As Boolean
            Get
                Return Me.ignoreReadOnlyFieldsField
            End Get
            Set
                ' As with warningAsError, the value and its flag are two separate stores.
                ' Assigning here alone never makes ignoreReadOnlyFields appear in the XML.
                Me.ignoreReadOnlyFieldsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ignoreReadOnlyFieldsSpecified() As Boolean
            Get
                Return Me.ignoreReadOnlyFieldsFieldSpecified
            End Get
            Set
                Me.ignoreReadOnlyFieldsFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Search preferences. bodyFieldsOnly and returnSearchColumns default to True, and a True value
    ''' is not written; pageSize is the number of records on each page.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("searchPreferences", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class SearchPreferences
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Initialized to True to match the DefaultValue(true) on its property. XmlSerializer omits
        ''' the element while the value equals that default, so only a False is ever written.
        ''' Without the initializer, a new object would hold False and send it.
        ''' </summary>
        Private bodyFieldsOnlyField As Boolean = true
        
        ''' <summary>
        ''' Same rule as bodyFieldsOnlyField: a True value stays off the wire. Setting
        ''' returnSearchColumns = False is the only way this header carries the element.
        ''' </summary>
        Private returnSearchColumnsField As Boolean = true
        
        ''' <summary>
        ''' Integer backing for pageSize. Its zero default is never sent on its own, because
        ''' pageSizeSpecified starts False.
        ''' </summary>
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' Must be set True alongside pageSize for the page size to reach the header. XmlIgnore
        ''' keeps the flag out of the XML.
        ''' </summary>
        Private pageSizeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property bodyFieldsOnly() As Boolean
            Get
                Return Me.bodyFieldsOnlyField
            End Get
            Set
                ' The DefaultValue comparison happens at serialization time. Assigning True after
                ' False therefore simply drops the element again, and there is no separate flag to
                ' reset.
                Me.bodyFieldsOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.ComponentModel.DefaultValueAttribute(true)>  _
        Public Property returnSearchColumns() As Boolean
            Get
                Return Me.returnSearchColumnsField
            End Get
            Set
                Me.returnSearchColumnsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                ' No range check here. Any Integer, including zero or a negative value, is stored
                ' and, once pageSizeSpecified is True, written as given. For example, pageSize =
                ' 100 with the flag set yields a pageSize element of 100.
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("documentInfo", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class DocumentInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Backing value for nsId, the only child of the documentInfo header. Nothing leaves that
        ''' child out.
        ''' </summary>
        Private nsIdField As String
        
        '''<remarks/>
        Public Property nsId() As String
            Get
                Return Me.nsIdField
            End Get
            Set
                Me.nsIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The outcome of add, update, delete and the like: the status and the reference of the record
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class WriteResponse
        
        ''' <summary>
        ''' The XmlElement on its property makes status a core-namespace element, while the other
        ''' elements of WriteResponse sit in the messages namespace. If the namespace did not match
        ''' the incoming XML, the serializer would skip the element and status would stay Nothing,
        ''' with no error raised.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' No namespace override, so baseRef is matched in the messages namespace of this type. It
        ''' stays Nothing when a response carries no baseRef element.
        ''' </summary>
        Private baseRefField As BaseRef
        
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
        Public Property baseRef() As BaseRef
            Get
                Return Me.baseRefField
            End Get
            Set
                Me.baseRefField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class WriteResponseList
        
        ''' <summary>
        ''' Status of the list as a whole, read from the core namespace like WriteResponse.status.
        ''' Each entry of writeResponse carries its own status as well.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' XmlElement("writeResponse") on the array makes each entry a repeated writeResponse
        ''' element directly under the list, with no wrapper element. The array follows the document
        ''' order of those elements.
        ''' </summary>
        Private writeResponseField() As WriteResponse
        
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
        <System.Xml.Serialization.XmlElementAttribute("writeResponse")>  _
        Public Property writeResponse() As WriteResponse()
            Get
                Return Me.writeResponseField
            End Get
            Set
                ' Assigning stores the array reference itself. Later changes to the caller's array
                ' are seen through this property.
                Me.writeResponseField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncAddListResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' Adds only the write responses of an addList job to what AsyncResult provides.
        ''' AsyncUpdateListResult, AsyncUpsertListResult and AsyncDeleteListResult have the same
        ''' shape, but each maps a distinct XML type name, so the serializer builds the matching
        ''' class.
        ''' </summary>
        Private writeResponseListField As WriteResponseList
        
        '''<remarks/>
        Public Property writeResponseList() As WriteResponseList
            Get
                Return Me.writeResponseListField
            End Get
            Set
                Me.writeResponseListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncUpdateListResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' As in AsyncAddListResult, the list element takes its property name, writeResponseList,
        ''' and the messages namespace of the enclosing type.
        ''' </summary>
        Private writeResponseListField As WriteResponseList
        
        '''<remarks/>
        Public Property writeResponseList() As WriteResponseList
            Get
                Return Me.writeResponseListField
            End Get
            Set
                Me.writeResponseListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncUpsertListResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' Same single member as the add and update results. Only the XmlType name tells an upsert
        ''' result apart from the others.
        ''' </summary>
        Private writeResponseListField As WriteResponseList
        
        '''<remarks/>
        Public Property writeResponseList() As WriteResponseList
            Get
                Return Me.writeResponseListField
            End Get
            Set
                Me.writeResponseListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncDeleteListResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' Holds the per-record outcomes of a deleteList job in the same WriteResponseList shape
        ''' the other list jobs use.
        ''' </summary>
        Private writeResponseListField As WriteResponseList
        
        '''<remarks/>
        Public Property writeResponseList() As WriteResponseList
            Get
                Return Me.writeResponseListField
            End Get
            Set
                Me.writeResponseListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncGetListResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' Among the asynchronous results here, this is the only one that carries read responses
        ''' instead of write responses. It is matched as a readResponseList element in the messages
        ''' namespace.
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
    Partial Public Class AsyncSearchResult
        Inherits AsyncResult
        
        ''' <summary>
        ''' Unlike the list members of the other asynchronous results, searchResult is read from the
        ''' core namespace, because of the XmlElement on its property.
        ''' </summary>
        Private searchResultField As SearchResult
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
        Public Property searchResult() As SearchResult
            Get
                Return Me.searchResultField
            End Get
            Set
                Me.searchResultField = value
            End Set
        End Property
    End Class
    
End Namespace
