' Types of the NetSuite SuiteTalk 2018.2 proxy (com.netsuite.webservices) that the generated slices
' use and do not hold, written in the slices' style. Each class keeps the XML namespace of its schema.
'
' This file: the enumerations of the platform core types namespace.

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' The record types a RecordRef can name: those of the records in this proxy and those the
    ''' program refers to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum RecordType
        
        '''<remarks/>
        account
        
        '''<remarks/>
        assemblyBuild
        
        '''<remarks/>
        assemblyUnbuild
        
        '''<remarks/>
        check
        
        '''<remarks/>
        customer
        
        '''<remarks/>
        customTransaction
        
        '''<remarks/>
        department
        
        '''<remarks/>
        deposit
        
        '''<remarks/>
        inventoryAdjustment
        
        '''<remarks/>
        invoice
        
        '''<remarks/>
        itemReceipt
        
        '''<remarks/>
        jobStatus
        
        '''<remarks/>
        jobType
        
        '''<remarks/>
        landedCost
        
        '''<remarks/>
        location
        
        '''<remarks/>
        nonInventoryPurchaseItem
        
        '''<remarks/>
        nonInventoryResaleItem
        
        '''<remarks/>
        nonInventorySaleItem
        
        '''<remarks/>
        purchaseOrder
        
        '''<remarks/>
        solution
        
        '''<remarks/>
        subsidiary
        
        '''<remarks/>
        supportCaseIssue
        
        '''<remarks/>
        supportCaseOrigin
        
        '''<remarks/>
        supportCasePriority
        
        '''<remarks/>
        supportCaseStatus
        
        '''<remarks/>
        supportCaseType
        
        '''<remarks/>
        topic
        
        '''<remarks/>
        vendor
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum InitializeType
        
        '''<remarks/>
        assemblyBuild
        
        '''<remarks/>
        assemblyUnbuild
        
        '''<remarks/>
        cashRefund
        
        '''<remarks/>
        cashSale
        
        '''<remarks/>
        check
        
        '''<remarks/>
        creditMemo
        
        '''<remarks/>
        customerPayment
        
        '''<remarks/>
        deposit
        
        '''<remarks/>
        estimate
        
        '''<remarks/>
        invoice
        
        '''<remarks/>
        itemFulfillment
        
        '''<remarks/>
        itemReceipt
        
        '''<remarks/>
        purchaseOrder
        
        '''<remarks/>
        returnAuthorization
        
        '''<remarks/>
        salesOrder
        
        '''<remarks/>
        vendorBill
        
        '''<remarks/>
        vendorCredit
        
        '''<remarks/>
        vendorPayment
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum InitializeRefType
        
        '''<remarks/>
        customer
        
        '''<remarks/>
        employee
        
        '''<remarks/>
        estimate
        
        '''<remarks/>
        invoice
        
        '''<remarks/>
        purchaseOrder
        
        '''<remarks/>
        returnAuthorization
        
        '''<remarks/>
        salesOrder
        
        '''<remarks/>
        transferOrder
        
        '''<remarks/>
        vendor
        
        '''<remarks/>
        vendorBill
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum AsyncStatusType
        
        '''<remarks/>
        failed
        
        '''<remarks/>
        finished
        
        '''<remarks/>
        finishedWithErrors
        
        '''<remarks/>
        pending
        
        '''<remarks/>
        processing
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum StatusDetailType
        
        '''<remarks/>
        [ERROR]
        
        '''<remarks/>
        WARN
        
        '''<remarks/>
        INFO
    End Enum
    
    ''' <summary>
    ''' The status codes this proxy understands; a code outside this list cannot be read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum StatusDetailCodeType
        
        '''<remarks/>
        ABORT_SEARCH_EXCEEDED_MAX_TIME
        
        '''<remarks/>
        DUP_RCRD
        
        '''<remarks/>
        EXCEEDED_CONCURRENT_REQUEST_LIMIT
        
        '''<remarks/>
        INSUFFICIENT_PERMISSION
        
        '''<remarks/>
        INVALID_ACCOUNT
        
        '''<remarks/>
        INVALID_INITIALIZE_REF
        
        '''<remarks/>
        INVALID_KEY_OR_REF
        
        '''<remarks/>
        INVALID_LOGIN
        
        '''<remarks/>
        INVALID_LOGIN_ATTEMPT
        
        '''<remarks/>
        INVALID_LOGIN_CREDENTIALS
        
        '''<remarks/>
        INVALID_PAGE_INDEX
        
        '''<remarks/>
        INVALID_RCRD_TYPE
        
        '''<remarks/>
        INVALID_REQUEST
        
        '''<remarks/>
        INVALID_SEARCH
        
        '''<remarks/>
        INVALID_SRCH
        
        '''<remarks/>
        INVALID_SRCH_OPERATOR
        
        '''<remarks/>
        INVALID_TYPE
        
        '''<remarks/>
        RCRD_DSNT_EXIST
        
        '''<remarks/>
        RCRD_HAS_BEEN_CHANGED
        
        '''<remarks/>
        RCRD_HAS_DEPENDENTS
        
        '''<remarks/>
        UNEXPECTED_ERROR
        
        '''<remarks/>
        USER_ERROR
        
        '''<remarks/>
        WS_CONCUR_SESSION_DISALLWD
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum SearchMultiSelectFieldOperator
        
        '''<remarks/>
        anyOf
        
        '''<remarks/>
        noneOf
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum SearchEnumMultiSelectFieldOperator
        
        '''<remarks/>
        anyOf
        
        '''<remarks/>
        noneOf
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum SearchStringFieldOperator
        
        '''<remarks/>
        contains
        
        '''<remarks/>
        doesNotContain
        
        '''<remarks/>
        doesNotStartWith
        
        '''<remarks/>
        empty
        
        '''<remarks/>
        hasKeywords
        
        '''<remarks/>
        [is]
        
        '''<remarks/>
        [isNot]
        
        '''<remarks/>
        notEmpty
        
        '''<remarks/>
        startsWith
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum SearchLongFieldOperator
        
        '''<remarks/>
        between
        
        '''<remarks/>
        empty
        
        '''<remarks/>
        equalTo
        
        '''<remarks/>
        greaterThan
        
        '''<remarks/>
        greaterThanOrEqualTo
        
        '''<remarks/>
        lessThan
        
        '''<remarks/>
        lessThanOrEqualTo
        
        '''<remarks/>
        notBetween
        
        '''<remarks/>
        notEmpty
        
        '''<remarks/>
        notEqualTo
        
        '''<remarks/>
        notGreaterThan
        
        '''<remarks/>
        notGreaterThanOrEqualTo
        
        '''<remarks/>
        notLessThan
        
        '''<remarks/>
        notLessThanOrEqualTo
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum SearchDoubleFieldOperator
        
        '''<remarks/>
        between
        
        '''<remarks/>
        empty
        
        '''<remarks/>
        equalTo
        
        '''<remarks/>
        greaterThan
        
        '''<remarks/>
        greaterThanOrEqualTo
        
        '''<remarks/>
        lessThan
        
        '''<remarks/>
        lessThanOrEqualTo
        
        '''<remarks/>
        notBetween
        
        '''<remarks/>
        notEmpty
        
        '''<remarks/>
        notEqualTo
        
        '''<remarks/>
        notGreaterThan
        
        '''<remarks/>
        notGreaterThanOrEqualTo
        
        '''<remarks/>
        notLessThan
        
        '''<remarks/>
        notLessThanOrEqualTo
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:types.core_2018_2.platform.webservices.netsuite.com")>  _
    Public Enum SearchDateFieldOperator
        
        '''<remarks/>
        after
        
        '''<remarks/>
        before
        
        '''<remarks/>
        empty
        
        '''<remarks/>
        notAfter
        
        '''<remarks/>
        notBefore
        
        '''<remarks/>
        notEmpty
        
        '''<remarks/>
        notOn
        
        '''<remarks/>
        notOnOrAfter
        
        '''<remarks/>
        notOnOrBefore
        
        '''<remarks/>
        notWithin
        
        '''<remarks/>
        [on]
        
        '''<remarks/>
        onOrAfter
        
        '''<remarks/>
        onOrBefore
        
        '''<remarks/>
        within
    End Enum
    
End Namespace
