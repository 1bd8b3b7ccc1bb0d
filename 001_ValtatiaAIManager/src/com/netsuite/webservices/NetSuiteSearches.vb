' Types of the NetSuite SuiteTalk 2018.2 proxy (com.netsuite.webservices) that the generated slices
' use and do not hold, written in the slices' style. Each class keeps the XML namespace of its schema.
'
' This file: the search, advanced search and search row classes of the record types.

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class BomSearch
        Inherits SearchRecord
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Partial Public Class CalendarEventSearch
        Inherits SearchRecord
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:customers_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ChargeSearch
        Inherits SearchRecord
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class CustomerSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Private backing store for the basic property. XmlSerializer reads and writes the public
        ''' property, not this private field. Nothing in this part of the class gives the field a
        ''' value, so on a new CustomerSearch it is Nothing. A reference-type member that is Nothing
        ''' is left out of the serialized XML rather than written as an empty element, so an unset
        ''' basic produces no basic element at all.
        ''' </summary>
        Private basicField As CustomerSearchBasic
        
        ''' <summary>
        ''' Holds the second criteria object of the search, kept apart from basicField so each can
        ''' be set on its own. A request can carry basic criteria, joined criteria, both or neither.
        ''' Like basicField it starts as Nothing, and while it stays Nothing the serializer leaves
        ''' out the mseSubsidiaryJoin element. Code that only filters on basic fields therefore
        ''' needs to do nothing with it.
        ''' </summary>
        Private mseSubsidiaryJoinField As MseSubsidiarySearchBasic
        
        '''<remarks/>
        Public Property basic() As CustomerSearchBasic
            Get
                ' The getter hands back whatever the field holds and creates nothing on demand, so
                ' on a fresh instance it returns Nothing. Code that wants to fill in criteria must
                ' first assign an object, for example search.basic = New CustomerSearchBasic(),
                ' and then set members on that object. The property has no XmlElementAttribute, so
                ' its name is used as the XML element name; renaming the property changes the wire
                ' format.
                Return Me.basicField
            End Get
            Set
                ' The setter stores value without any check, so assigning Nothing is allowed and
                ' simply drops the basic element from the next serialization. XmlSerializer needs
                ' this public setter as well as the getter: when it deserializes a CustomerSearch,
                ' it builds the CustomerSearchBasic from the basic element and assigns it through
                ' here.
                Me.basicField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property mseSubsidiaryJoin() As MseSubsidiarySearchBasic
            Get
                ' Returns the stored join criteria, or Nothing if none has been assigned. As with
                ' basic there is no lazy creation, so reading this and then setting a member on
                ' the result throws a NullReferenceException unless an object was assigned first.
                Return Me.mseSubsidiaryJoinField
            End Get
            Set
                ' Plain assignment with no validation. The serializer calls this setter when it
                ' reads an mseSubsidiaryJoin element back. Callers can assign Nothing to remove
                ' the join from a search object they are reusing.
                Me.mseSubsidiaryJoinField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class PartnerSearch
        Inherits SearchRecord
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class TransactionSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Backing store for TransactionSearch.basic, the only criteria slot this part of the class
        ''' declares. It starts as Nothing and stays out of the XML until assigned. CustomerSearch
        ''' and VendorSearch use the same basic element name, but this field holds a
        ''' TransactionSearchBasic and this class declares a different XML namespace, so the
        ''' searches are not interchangeable on the wire.
        ''' </summary>
        Private basicField As TransactionSearchBasic
        
        '''<remarks/>
        Public Property basic() As TransactionSearchBasic
            Get
                ' Returns the field as it is. A Nothing result means no basic criteria have been
                ' set, so callers must check for it before reading members of the returned object.
                Return Me.basicField
            End Get
            Set
                ' Stores the given TransactionSearchBasic without checks. Assigning Nothing
                ' removes the basic element from later serialization, and the serializer uses this
                ' setter to fill the property during deserialization.
                Me.basicField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class VendorSearch
        Inherits SearchRecord
        
        ''' <summary>
        ''' Backing store for VendorSearch.basic. It holds a VendorSearchBasic, a different type
        ''' from the CustomerSearchBasic in CustomerSearch, even though both classes declare the
        ''' same XML namespace and the same property name. It starts as Nothing, so no basic element
        ''' is written until a value is assigned.
        ''' </summary>
        Private basicField As VendorSearchBasic
        
        '''<remarks/>
        Public Property basic() As VendorSearchBasic
            Get
                ' Returns the stored criteria or Nothing. Nothing is created on demand, so assign
                ' a VendorSearchBasic before setting members through this property.
                Return Me.basicField
            End Get
            Set
                ' Plain assignment with no checks; Nothing clears the criteria. XmlSerializer
                ' round-trips only public read/write properties, so keeping this setter public is
                ' what lets a VendorSearch read from XML come back with its basic criteria filled
                ' in.
                Me.basicField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class AccountingTransactionSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class BillingAccountSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class BomRevisionSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:accounting_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class BomSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class CampaignSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class CouponCodeSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class CustomerStatusSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class EmployeeSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class EntityGroupSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:filecabinet_2018_2.documents.webservices.netsuite.com")>  _
    Partial Public Class FileSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:demandplanning_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class ItemDemandPlanSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class JobSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class JobStatusSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class JobTypeSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:supplychain_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class ManufacturingRoutingSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:communication_2018_2.general.webservices.netsuite.com")>  _
    Partial Public Class NoteSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class OpportunitySearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class PartnerSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:employees_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class PayrollItemSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Partial Public Class ProjectTaskSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:marketing_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class PromotionCodeSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Partial Public Class ResourceAllocationSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class SupportCaseSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:scheduling_2018_2.activities.webservices.netsuite.com")>  _
    Partial Public Class TaskSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class TransactionSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sales_2018_2.transactions.webservices.netsuite.com")>  _
    Partial Public Class UsageSearchRow
        Inherits SearchRow
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Partial Public Class VendorSearchRow
        Inherits SearchRow
    End Class
    
End Namespace
