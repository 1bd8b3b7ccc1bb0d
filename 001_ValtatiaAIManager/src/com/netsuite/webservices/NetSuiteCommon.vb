' Types of the NetSuite SuiteTalk 2018.2 proxy (com.netsuite.webservices) that the generated slices
' use and do not hold, written in the slices' style. Each class keeps the XML namespace of its schema.
'
' This file: the platform common namespace (basic search criteria and columns of each record type).

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class Address
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class InventoryDetail
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AccountingBookDetailList
    End Class
    
    ''' <summary>
    ''' Criteria on a custom record joined to the searched record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomSearchJoin
        Inherits SearchRecord
        
        ''' <summary>
        ''' Private backing store for customizationRef. XmlSerializer works through the public
        ''' property, so this field's name never appears in the XML.
        ''' </summary>
        Private customizationRefField As CustomizationRef
        
        ''' <summary>
        ''' Holds the criteria of the joined custom record. Like customizationRef, it stays Nothing
        ''' until a caller sets it.
        ''' </summary>
        Private searchRecordBasicField As SearchRecordBasic
        
        '''<remarks/>
        Public Property customizationRef() As CustomizationRef
            Get
                ' A Nothing value makes XmlSerializer leave the customizationRef element out of
                ' the request.
                Return Me.customizationRefField
            End Get
            Set
                ' The setter stores the value without checks, so no check here stops a join that
                ' has criteria but no customizationRef.
                Me.customizationRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchRecordBasic() As SearchRecordBasic
            Get
                ' The element takes its name from the property, "searchRecordBasic", exactly as
                ' cased.
                Return Me.searchRecordBasicField
            End Get
            Set
                ' Stored as given. Any object of a type assignable to SearchRecordBasic is
                ' accepted here.
                Me.searchRecordBasicField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomSearchRowBasic
        Inherits SearchRowBasic
        
        ''' <summary>
        ''' Private store for the customizationRef of a custom result row. The serializer reads and
        ''' writes it only through the property.
        ''' </summary>
        Private customizationRefField As CustomizationRef
        
        ''' <summary>
        ''' Holds the basic columns of a custom search result row, filled in when a response is
        ''' read.
        ''' </summary>
        Private searchRowBasicField As SearchRowBasic
        
        '''<remarks/>
        Public Property customizationRef() As CustomizationRef
            Get
                ' When the response has no customizationRef element, the getter returns Nothing,
                ' so callers must check before using it.
                Return Me.customizationRefField
            End Get
            Set
                ' Assigned by XmlSerializer while a response is read, or by code building a row by
                ' hand.
                Me.customizationRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchRowBasic() As SearchRowBasic
            Get
                ' Nothing when the result carried no searchRowBasic element.
                Return Me.searchRowBasicField
            End Get
            Set
                ' The setter only stores the value, with no validation.
                Me.searchRowBasicField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AccountSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AccountingTransactionSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AddressSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BillingAccountSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BillingScheduleSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BomRevisionSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BomSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CalendarEventSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CampaignSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ChargeSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CurrencyRateSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomerSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' The only criterion this class adds to SearchRecordBasic is isInactive. Any other
        ''' customer criteria are not available through it.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        '''<remarks/>
        Public Property isInactive() As SearchBooleanField
            Get
                ' Nothing leaves the isInactive element out, so the search does not filter on
                ' active state at all.
                Return Me.isInactiveField
            End Get
            Set
                ' Set only when a customer search should match on whether the record is inactive.
                Me.isInactiveField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class EmployeeSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class EntitySearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class FairValuePriceSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class FileSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GlobalAccountMappingSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class InventoryNumberSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class IssueSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ItemSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class JobSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ManufacturingCostTemplateSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ManufacturingOperationTaskSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ManufacturingRoutingSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class MessageSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class OpportunitySearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class OriginatingLeadSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PhoneCallSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ProjectTaskAssignmentSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PromotionCodeSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ResourceAllocationSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SolutionSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SupportCaseSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TaskSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TimeSheetSearchBasic
        Inherits SearchRecordBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TransactionSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' The only criteria this class adds to SearchRecordBasic are tranId, type and
        ''' customFieldList. Other transaction criteria cannot be set through it.
        ''' </summary>
        Private tranIdField As SearchStringField
        
        ''' <summary>
        ''' The field behind the bracketed [type] property. The brackets let the reserved word Type
        ''' be used as a member name, and the XML element is still "type".
        ''' </summary>
        Private typeField As SearchEnumMultiSelectField
        
        ''' <summary>
        ''' An array, not a list, because XmlSerializer writes it as a wrapper element holding one
        ''' item per entry (see the attribute on customFieldList).
        ''' </summary>
        Private customFieldListField() As SearchCustomField
        
        '''<remarks/>
        Public Property tranId() As SearchStringField
            Get
                ' Nothing omits the tranId element, so the search does not match on transaction
                ' number.
                Return Me.tranIdField
            End Get
            Set
                ' The value is taken as given. No check here stops a SearchStringField that has no
                ' search value in it.
                Me.tranIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [type]() As SearchEnumMultiSelectField
            Get
                ' Nothing leaves "type" out, so transactions of every type can match.
                Return Me.typeField
            End Get
            Set
                ' Stored as given. Which transaction types it lists is up to the caller building
                ' the search.
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
        Public Property customFieldList() As SearchCustomField()
            Get
                ' Each entry is written as a "customField" element in the core namespace, inside a
                ' "customFieldList" wrapper. A Nothing array omits the wrapper entirely.
                Return Me.customFieldListField
            End Get
            Set
                ' An empty array still writes an empty customFieldList wrapper, which is not the
                ' same XML as leaving the property Nothing.
                Me.customFieldListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class VendorSearchBasic
        Inherits SearchRecordBasic
        
        ''' <summary>
        ''' The criteria this class adds are isInactive and subsidiary. Both stay Nothing until set,
        ''' and while Nothing they do not narrow the search.
        ''' </summary>
        Private isInactiveField As SearchBooleanField
        
        ''' <summary>
        ''' A multi-select criterion, so one vendor search can match several subsidiaries.
        ''' </summary>
        Private subsidiaryField As SearchMultiSelectField
        
        '''<remarks/>
        Public Property isInactive() As SearchBooleanField
            Get
                ' Nothing leaves isInactive out, so both active and inactive vendors can match.
                Return Me.isInactiveField
            End Get
            Set
                ' Set when a vendor search should match on whether the record is inactive.
                Me.isInactiveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subsidiary() As SearchMultiSelectField
            Get
                ' Nothing omits the subsidiary element, so the results are not limited by
                ' subsidiary.
                Return Me.subsidiaryField
            End Get
            Set
                ' Stored as given, with no check on the values it carries.
                Me.subsidiaryField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AccountSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AddressSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BillingAccountSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BillingScheduleSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BudgetSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CalendarEventSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ChargeSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ClassificationSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ContactSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CurrencyRateSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomListSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomRecordSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomerMessageSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomerSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DepartmentSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class EmployeeSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class EntityGroupSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class EntitySearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class FairValuePriceSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class FileSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GlobalAccountMappingSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class HcmJobSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class InventoryNumberSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class IssueSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ItemAccountMappingSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ItemRevisionSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ItemSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ItemSupplyPlanSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class JobSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class LocationSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ManufacturingOperationTaskSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class MessageSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class NexusSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class NoteSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class OpportunitySearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class OriginatingLeadSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class OtherNameCategorySearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PaycheckSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PayrollItemSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PhoneCallSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PricingGroupSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ProjectTaskAssignmentSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ProjectTaskSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ResourceAllocationSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class RevRecScheduleSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class RevRecTemplateSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SalesRoleSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SolutionSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SubsidiarySearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SupportCaseSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TaskSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TermSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TimeBillSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TimeEntrySearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TimeSheetSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TopicSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TransactionSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class UnitsTypeSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class VendorCategorySearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class VendorSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class WinLossReasonSearchRowBasic
        Inherits SearchRowBasic
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.common_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum LandedCostMethod
        
        '''<remarks/>
        _quantity
        
        '''<remarks/>
        _value
        
        '''<remarks/>
        _weight
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.common_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum LandedCostSource
        
        '''<remarks/>
        _manual
        
        '''<remarks/>
        _otherTransaction
    End Enum
    
End Namespace
