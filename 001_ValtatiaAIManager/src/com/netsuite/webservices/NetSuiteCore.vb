' Types of the NetSuite SuiteTalk 2018.2 proxy (com.netsuite.webservices) that the generated slices
' use and do not hold, written in the slices' style. Each class keeps the XML namespace of its schema.
'
' This file: the platform core namespace (records, searches, references, custom fields, results).

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace com.netsuite.webservices
    
    ''' <summary>
    ''' Base of every record that add, update, get, search and initialize carry. The serializer
    ''' writes the concrete type as xsi:type, so each record class is listed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Account)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AssemblyBuild)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AssemblyUnbuild)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Check)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomTransaction)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Customer)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Deposit)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryAdjustment)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Invoice)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemReceipt)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobStatus)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LandedCost)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PurchaseOrder)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Solution)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseIssue)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseOrigin)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCasePriority)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseStatus)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Topic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Vendor)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class Record
        
        ''' <summary>
        ''' Backing array for nullFieldList. It stays Nothing until a caller assigns one, and while
        ''' it is Nothing the serializer writes no nullFieldList element at all. An empty array is
        ''' different: it produces an empty nullFieldList wrapper with no name children, so Nothing
        ''' and zero length are not the same on the wire.
        ''' </summary>
        Private nullFieldListField() As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("name", IsNullable:=false)>  _
        Public Property nullFieldList() As String()
            Get
                ' Hands back the stored array itself rather than a copy, so editing an entry of
                ' the returned array changes what this record will serialize later.
                Return Me.nullFieldListField
            End Get
            Set
                ' Stores the caller's array reference without copying, sorting or removing
                ' duplicates. Example: assigning {"phone", "fax"} serializes as one nullFieldList
                ' element holding two name children, phone first and fax second, in array order.
                ' Because IsNullable is False on the item attribute, a Nothing entry is not
                ' written as an xsi:nil name element.
                Me.nullFieldListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base of every search request. search and asyncSearch take a SearchRecord, so each search
    ''' class that can be sent is listed here and goes out with its xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountingTransactionSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountingTransactionSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingAccountSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingAccountSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingScheduleSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingScheduleSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomRevisionSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomRevisionSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BudgetSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BudgetSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarEventSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarEventSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CampaignSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CampaignSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChargeSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChargeSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CouponCodeSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CouponCodeSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyRateSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyRateSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomSearchJoin)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerMessageSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerMessageSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerStatusSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerStatusSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DepartmentSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DepartmentSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EmployeeSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EmployeeSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityGroupSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityGroupSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FairValuePriceSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FileSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FileSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalAccountMappingSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalAccountMappingSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HcmJobSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HcmJobSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryNumberSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryNumberSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAccountMappingSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAccountMappingSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemDemandPlanSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemDemandPlanSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemRevisionSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemRevisionSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSupplyPlanSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSupplyPlanSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobStatusSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobStatusSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobTypeSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobTypeSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LocationSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LocationSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingOperationTaskSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingOperationTaskSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingRoutingSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingRoutingSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NexusSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NexusSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpportunitySearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpportunitySearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OriginatingLeadSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OtherNameCategorySearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OtherNameCategorySearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PartnerSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PartnerSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PaycheckSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PaycheckSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PayrollItemSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PayrollItemSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PhoneCallSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PhoneCallSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PricingGroupSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PricingGroupSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PromotionCodeSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PromotionCodeSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResourceAllocationSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResourceAllocationSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecScheduleSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecScheduleSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecTemplateSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecTemplateSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesRoleSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesRoleSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchRecordBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SolutionSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SolutionSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TermSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TermSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeBillSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeBillSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeEntrySearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeEntrySearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeSheetSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeSheetSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TopicSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TopicSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UnitsTypeSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UnitsTypeSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UsageSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UsageSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorCategorySearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorCategorySearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorSearchAdvanced)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WinLossReasonSearch)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WinLossReasonSearchAdvanced)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class SearchRecord
    End Class
    
    ''' <summary>
    ''' Base of the basic (body field) criteria of each record type, also used for the joins.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountingTransactionSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingAccountSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingScheduleSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomRevisionComponentSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomRevisionSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BudgetSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarEventSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CampaignSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChargeSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ContactSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CouponCodeSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyRateSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomRecordSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerMessageSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerStatusSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DepartmentSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EmployeeSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityGroupSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntitySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityTaxRegistrationSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ExpenseCategorySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FairValuePriceSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FileSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalAccountMappingSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HcmJobSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryDetailSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryNumberBinSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryNumberSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAccountMappingSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemDemandPlanSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemRevisionSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSupplyPlanSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobStatusSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobTypeSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LocationSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingCostTemplateSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingOperationTaskSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingRoutingSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MessageSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MseSubsidiarySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NexusSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpportunitySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OriginatingLeadSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OtherNameCategorySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PartnerSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PaycheckSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PayrollItemSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PhoneCallSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PricingGroupSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskAssignmentSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PromotionCodeSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResourceAllocationSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecScheduleSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecTemplateSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesRoleSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesTaxItemSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SolutionSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SubsidiarySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TermSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeBillSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeEntrySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeSheetSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TopicSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UnitsTypeSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UsageSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorCategorySearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorSearchBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WinLossReasonSearchBasic)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class SearchRecordBasic
        Inherits SearchRecord
    End Class
    
    ''' <summary>
    ''' Base of the result rows an advanced search returns in searchRowList.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountingTransactionSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingAccountSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingScheduleSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomRevisionSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BomSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BudgetSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarEventSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CampaignSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChargeSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CouponCodeSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyRateSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomListSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomRecordSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerMessageSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerStatusSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DepartmentSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EmployeeSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityGroupSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FairValuePriceSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FileSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalAccountMappingSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HcmJobSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryNumberSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAccountMappingSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemDemandPlanSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemRevisionSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSupplyPlanSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobStatusSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobTypeSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LocationSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingOperationTaskSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingRoutingSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NexusSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpportunitySearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OtherNameCategorySearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PartnerSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PaycheckSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PayrollItemSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PhoneCallSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PricingGroupSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PromotionCodeSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResourceAllocationSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecScheduleSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecTemplateSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesRoleSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SolutionSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TermSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeBillSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeEntrySearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeSheetSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TopicSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UnitsTypeSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UsageSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorCategorySearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorSearchRow)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WinLossReasonSearchRow)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class SearchRow
    End Class
    
    ''' <summary>
    ''' Base of the basic columns of each record type in a search row.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AccountSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingAccountSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BillingScheduleSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BudgetSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CalendarEventSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChargeSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClassificationSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ContactSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CurrencyRateSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomListSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomRecordSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerMessageSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DepartmentSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EmployeeSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityGroupSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntitySearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FairValuePriceSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FileSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(GlobalAccountMappingSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(HcmJobSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InventoryNumberSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAccountMappingSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemRevisionSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemSupplyPlanSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(JobSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LocationSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ManufacturingOperationTaskSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MessageSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NexusSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpportunitySearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OriginatingLeadSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OtherNameCategorySearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PaycheckSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PayrollItemSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PhoneCallSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PricingGroupSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskAssignmentSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProjectTaskSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResourceAllocationSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecScheduleSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RevRecTemplateSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SalesRoleSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SolutionSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SubsidiarySearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SupportCaseSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaskSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TermSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeBillSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeEntrySearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TimeSheetSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TopicSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TransactionSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UnitsTypeSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorCategorySearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(VendorSearchRowBasic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WinLossReasonSearchRowBasic)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class SearchRowBasic
        Inherits SearchRow
    End Class
    
    ''' <summary>
    ''' One page of a search. totalRecords and totalPages cover the whole search; searchId names it
    ''' for searchMoreWithId, whose pageIndex is 1-based.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SearchResult
        
        ''' <summary>
        ''' Status block of the response that produced this page. Nothing in this class reads it or
        ''' ties it to the counts and lists below, so a caller has to inspect it separately before
        ''' relying on any of them.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Count of matches across the whole search, not just this page. An Integer starts at 0, so
        ''' a 0 here only means no matches when totalRecordsSpecified is True; otherwise the
        ''' response simply did not carry a totalRecords element.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Presence flag for totalRecords. On reading, the serializer sets it True when the
        ''' totalRecords element was in the response; on writing, totalRecords is emitted only while
        ''' this is True. The flag itself never appears in the XML because its property is marked
        ''' XmlIgnore.
        ''' </summary>
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page size as the response states it. No code here compares it with the length of
        ''' recordList or searchRowList, so the actual list lengths are the only count of the
        ''' entries held on this page.
        ''' </summary>
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' Presence flag for pageSize, following the same read and write rule as
        ''' totalRecordsSpecified: True after reading means the element was present, and only True
        ''' lets pageSize be written.
        ''' </summary>
        Private pageSizeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page count as the response states it; nothing here derives it from totalRecords and
        ''' pageSize. Example: a response with totalRecords 250 and pageSize 100 but no totalPages
        ''' element leaves this at 0 with totalPagesSpecified False, even though dividing and
        ''' rounding up would give 3.
        ''' </summary>
        Private totalPagesField As Integer
        
        ''' <summary>
        ''' Presence flag for totalPages. A loop that walks pages up to totalPages should check this
        ''' first, because an absent element reads as 0 and would stop the loop before the first
        ''' page.
        ''' </summary>
        Private totalPagesFieldSpecified As Boolean
        
        ''' <summary>
        ''' Position of this page among totalPages. When the element is missing it reads as 0, a
        ''' value no 1-based index can take, so a 0 together with pageIndexSpecified False marks a
        ''' missing value rather than a real page.
        ''' </summary>
        Private pageIndexField As Integer
        
        ''' <summary>
        ''' Presence flag for pageIndex; as with the other flags, setting pageIndex alone in code
        ''' does not make it appear in written XML.
        ''' </summary>
        Private pageIndexFieldSpecified As Boolean
        
        ''' <summary>
        ''' Identifier of the search, kept for requesting further pages. As a String it needs no
        ''' presence flag: it is Nothing when the response had no searchId element, and it is left
        ''' out of any written XML while Nothing.
        ''' </summary>
        Private searchIdField As String
        
        ''' <summary>
        ''' Records of this page when the response carries a recordList. Each record element is read
        ''' as the concrete Record subclass named by its xsi:type, so that type has to be one of the
        ''' XmlInclude entries on Record; an unlisted xsi:type makes deserialization throw rather
        ''' than skip the entry.
        ''' </summary>
        Private recordListField() As Record
        
        ''' <summary>
        ''' Result rows of this page when the response carries a searchRowList. Each searchRow is
        ''' read as the SearchRow subclass its xsi:type names, under the same XmlInclude rule as
        ''' recordList. No code here requires exactly one of the two lists to be filled, so a caller
        ''' should test both.
        ''' </summary>
        Private searchRowListField() As SearchRow
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored Status reference, which is Nothing when the response had no
                ' status element.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference outright; no other field changes with it.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                ' Returns the stored count whether or not totalRecordsSpecified is set, so an
                ' unset count comes back as 0 rather than as an error.
                Return Me.totalRecordsField
            End Get
            Set
                ' Setting a count does not mark it present; totalRecordsSpecified must also be
                ' True for the value to be written.
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                ' True means totalRecords came from the response or was marked for output; False
                ' means totalRecords holds only the type default.
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                ' Clearing this keeps the stored number in place but drops the totalRecords
                ' element from any later serialization.
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageSize() As Integer
            Get
                ' Returns the stored page size, 0 when it was never received or assigned.
                Return Me.pageSizeField
            End Get
            Set
                ' Assigning a page size alone leaves pageSizeSpecified unchanged, so the value
                ' stays out of written XML until that flag is True.
                Me.pageSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pageSizeSpecified() As Boolean
            Get
                ' Tells whether pageSize holds a received or intended value rather than the
                ' default 0.
                Return Me.pageSizeFieldSpecified
            End Get
            Set
                ' Setting this True with pageSize still 0 writes a pageSize element of 0.
                Me.pageSizeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalPages() As Integer
            Get
                ' Returns the stored page count, which may be 0 either because the response said
                ' so or because the element was absent; totalPagesSpecified tells them apart.
                Return Me.totalPagesField
            End Get
            Set
                ' Stores the page count as given; no check compares it with totalRecords or
                ' pageSize.
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalPagesSpecified() As Boolean
            Get
                ' Read this before looping over pages, for the reason given on the flag's backing
                ' field.
                Return Me.totalPagesFieldSpecified
            End Get
            Set
                ' Controls only output; it does not alter the stored totalPages number.
                Me.totalPagesFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageIndex() As Integer
            Get
                ' Returns the stored index, 0 when absent.
                Return Me.pageIndexField
            End Get
            Set
                ' Stores the index without checking it against totalPages, so an index past the
                ' last page is accepted here.
                Me.pageIndexField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pageIndexSpecified() As Boolean
            Get
                ' False together with pageIndex 0 marks a page position the response did not
                ' state.
                Return Me.pageIndexFieldSpecified
            End Get
            Set
                ' Only True lets pageIndex be written.
                Me.pageIndexFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchId() As String
            Get
                ' Returns the identifier as received, or Nothing if the response had none.
                Return Me.searchIdField
            End Get
            Set
                ' Stores the identifier without trimming or validation; an empty string is still
                ' written as an empty searchId element, unlike Nothing.
                Me.searchIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("record", IsNullable:=false)>  _
        Public Property recordList() As Record()
            Get
                ' Returns the array reference held here. It is Nothing when the response had no
                ' recordList element, while an empty recordList element reads as a zero-length
                ' array, so a caller has to test for both cases before indexing.
                Return Me.recordListField
            End Get
            Set
                ' Stores the caller's array as is; assigning Nothing removes the recordList
                ' element from written XML.
                Me.recordListField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("searchRow", IsNullable:=false)>  _
        Public Property searchRowList() As SearchRow()
            Get
                ' Returns the stored rows, with the same Nothing versus zero-length distinction as
                ' recordList.
                Return Me.searchRowListField
            End Get
            Set
                ' Stores the caller's array reference; later edits to that array show through this
                ' property.
                Me.searchRowListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class SearchColumnField
        
        ''' <summary>
        ''' Label text shared by every column field type that derives from this abstract base. While
        ''' Nothing, no customLabel element is written; an empty string still writes an empty one.
        ''' </summary>
        Private customLabelField As String
        
        '''<remarks/>
        Public Property customLabel() As String
            Get
                ' Returns the stored label, Nothing if none was received or assigned.
                Return Me.customLabelField
            End Get
            Set
                ' Stores the label as given, without trimming.
                Me.customLabelField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Matches a reference field against the records in searchValue. The operator is only written
    ''' while operatorSpecified is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SearchMultiSelectField
        
        ''' <summary>
        ''' References to match. Because the property uses XmlElement rather than an array wrapper,
        ''' each entry is written as its own searchValue element directly inside the field element.
        ''' Example: two RecordRefs produce two sibling searchValue elements, while Nothing or an
        ''' empty array produces none.
        ''' </summary>
        Private searchValueField() As RecordRef
        
        ''' <summary>
        ''' Operator written as an XML attribute of the field element. As an enum it starts at the
        ''' enum's zero value, and the stored value, default included, is only sent while
        ''' operatorSpecified is True.
        ''' </summary>
        Private operatorField As SearchMultiSelectFieldOperator
        
        ''' <summary>
        ''' Gate for the operator attribute. Left False, the field goes out with its searchValue
        ''' children and no operator attribute at all.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("searchValue")>  _
        Public Property searchValue() As RecordRef()
            Get
                ' Returns the stored array reference, not a copy.
                Return Me.searchValueField
            End Get
            Set
                ' Stores the caller's array; later changes to that array change what is sent.
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchMultiSelectFieldOperator
            Get
                ' Returns the stored operator even while operatorSpecified is False, so reading it
                ' does not tell whether it will be sent.
                Return Me.operatorField
            End Get
            Set
                ' Assigning an operator does not set operatorSpecified; both are needed for the
                ' attribute to appear.
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                ' True after reading means the operator attribute was present in the XML.
                Return Me.operatorFieldSpecified
            End Get
            Set
                ' Setting this False keeps the stored operator but omits the attribute.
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
    Partial Public Class SearchBooleanField
        
        ''' <summary>
        ''' Value to compare against. Boolean defaults to False, so this field alone cannot tell a
        ''' search for False from an unset criterion; searchValueSpecified carries that difference.
        ''' </summary>
        Private searchValueField As Boolean
        
        ''' <summary>
        ''' Gate for searchValue. Example: to match unchecked values, set searchValue False and this
        ''' flag True, which writes a searchValue element of false; leaving the flag False writes
        ''' the field element with no searchValue child.
        ''' </summary>
        Private searchValueFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property searchValue() As Boolean
            Get
                ' Returns the stored Boolean, False when never set.
                Return Me.searchValueField
            End Get
            Set
                ' Storing True or False does not by itself cause output; the flag below must also
                ' be True.
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValueSpecified() As Boolean
            Get
                ' Reports whether searchValue was present on reading or is marked for writing.
                Return Me.searchValueFieldSpecified
            End Get
            Set
                ' Only True lets searchValue be written.
                Me.searchValueFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SearchLongField
        
        ''' <summary>
        ''' First operand of the comparison. It is written only while searchValueSpecified is True,
        ''' so a wanted value of 0 still needs the flag set, or nothing is sent.
        ''' </summary>
        Private searchValueField As Long
        
        ''' <summary>
        ''' Presence flag for searchValue; on reading it turns True when the searchValue element was
        ''' present.
        ''' </summary>
        Private searchValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' Second operand, kept in its own field with its own presence flag, so it is sent or
        ''' omitted independently of searchValue.
        ''' </summary>
        Private searchValue2Field As Long
        
        ''' <summary>
        ''' Presence flag for searchValue2. Example: with searchValue 10, searchValue2 20 and both
        ''' flags True, the element carries a searchValue child and then a searchValue2 child, in
        ''' the order the properties are declared; with only the first flag True, just the
        ''' searchValue child goes out.
        ''' </summary>
        Private searchValue2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Operator written as an attribute of the field element; like the operands it is held here
        ''' regardless of whether it will be sent.
        ''' </summary>
        Private operatorField As SearchLongFieldOperator
        
        ''' <summary>
        ''' Gate for the operator attribute; left False, the criterion goes out with no operator.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property searchValue() As Long
            Get
                ' Returns the stored first operand, 0 when never set.
                Return Me.searchValueField
            End Get
            Set
                ' Stores the operand; the full Long range is accepted with no bounds check.
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValueSpecified() As Boolean
            Get
                ' Tells a deliberate 0 from an unset operand.
                Return Me.searchValueFieldSpecified
            End Get
            Set
                ' Only True lets searchValue be written.
                Me.searchValueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchValue2() As Long
            Get
                ' Returns the stored second operand, 0 when never set.
                Return Me.searchValue2Field
            End Get
            Set
                ' Stores the second operand; nothing checks it against searchValue, so a second
                ' operand smaller than the first is accepted here.
                Me.searchValue2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValue2Specified() As Boolean
            Get
                ' True after reading means a searchValue2 element was present.
                Return Me.searchValue2FieldSpecified
            End Get
            Set
                ' Only True lets searchValue2 be written.
                Me.searchValue2FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchLongFieldOperator
            Get
                ' Returns the stored operator even when it will not be sent.
                Return Me.operatorField
            End Get
            Set
                ' Assigning an operator leaves operatorSpecified unchanged.
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                ' Reports whether the operator attribute was read or is marked for writing.
                Return Me.operatorFieldSpecified
            End Get
            Set
                ' Setting this False omits the attribute but keeps the stored operator.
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
    Partial Public Class SearchDoubleField
        
        ''' <summary>
        ''' First operand as a Double. The serializer writes it through XmlConvert, so special
        ''' values come out as the text NaN, INF or -INF rather than as digits.
        ''' </summary>
        Private searchValueField As Double
        
        ''' <summary>
        ''' Presence flag for searchValue; a wanted value of 0.0 still needs this set True, since
        ''' 0.0 is also the unset default.
        ''' </summary>
        Private searchValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' Second operand, with its own presence flag and the same XmlConvert text rules as
        ''' searchValue.
        ''' </summary>
        Private searchValue2Field As Double
        
        ''' <summary>
        ''' Presence flag for searchValue2; it is independent of searchValueSpecified, so either
        ''' operand can be sent alone.
        ''' </summary>
        Private searchValue2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Operator written as an attribute of the field element, sent only under
        ''' operatorSpecified.
        ''' </summary>
        Private operatorField As SearchDoubleFieldOperator
        
        ''' <summary>
        ''' Gate for the operator attribute.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property searchValue() As Double
            Get
                ' Returns the stored first operand.
                Return Me.searchValueField
            End Get
            Set
                ' Stores the value as given, NaN and infinities included.
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValueSpecified() As Boolean
            Get
                ' Tells a deliberate 0.0 from an unset operand.
                Return Me.searchValueFieldSpecified
            End Get
            Set
                ' Only True lets searchValue be written.
                Me.searchValueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchValue2() As Double
            Get
                ' Returns the stored second operand.
                Return Me.searchValue2Field
            End Get
            Set
                ' Stores the second operand without comparing it with the first.
                Me.searchValue2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValue2Specified() As Boolean
            Get
                ' True after reading means a searchValue2 element was present.
                Return Me.searchValue2FieldSpecified
            End Get
            Set
                ' Only True lets searchValue2 be written.
                Me.searchValue2FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchDoubleFieldOperator
            Get
                ' Returns the stored operator whether or not it will be sent.
                Return Me.operatorField
            End Get
            Set
                ' Assigning an operator does not set operatorSpecified.
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                ' Reports whether the operator attribute is present or marked for output.
                Return Me.operatorFieldSpecified
            End Get
            Set
                ' Setting this False omits the attribute.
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
    Partial Public Class SearchDateField
        
        ''' <summary>
        ''' First date operand. The text written for it depends on the Date's Kind, so Utc, Local
        ''' and Unspecified values with the same clock reading can produce different offsets in the
        ''' XML.
        ''' </summary>
        Private searchValueField As Date
        
        ''' <summary>
        ''' Presence flag for searchValue. Date starts as DateTime.MinValue, so setting this True
        ''' without assigning a date sends that minimum value as the operand.
        ''' </summary>
        Private searchValueFieldSpecified As Boolean
        
        ''' <summary>
        ''' Second date operand, following the same Kind rule as searchValue and sent under its own
        ''' flag.
        ''' </summary>
        Private searchValue2Field As Date
        
        ''' <summary>
        ''' Presence flag for searchValue2; either date can be sent without the other.
        ''' </summary>
        Private searchValue2FieldSpecified As Boolean
        
        ''' <summary>
        ''' Operator written as an attribute of the field element, sent only under
        ''' operatorSpecified.
        ''' </summary>
        Private operatorField As SearchDateFieldOperator
        
        ''' <summary>
        ''' Gate for the operator attribute.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property searchValue() As Date
            Get
                ' Returns the stored date with whatever Kind it was given or read with.
                Return Me.searchValueField
            End Get
            Set
                ' Stores the date without converting its Kind, so any conversion to or from UTC
                ' has to happen before assignment.
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValueSpecified() As Boolean
            Get
                ' Tells a deliberate DateTime.MinValue from an unset operand.
                Return Me.searchValueFieldSpecified
            End Get
            Set
                ' Only True lets searchValue be written.
                Me.searchValueFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property searchValue2() As Date
            Get
                ' Returns the stored second date.
                Return Me.searchValue2Field
            End Get
            Set
                ' Stores the second date without comparing it with the first.
                Me.searchValue2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property searchValue2Specified() As Boolean
            Get
                ' True after reading means a searchValue2 element was present.
                Return Me.searchValue2FieldSpecified
            End Get
            Set
                ' Only True lets searchValue2 be written.
                Me.searchValue2FieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchDateFieldOperator
            Get
                ' Returns the stored operator whether or not it will be sent.
                Return Me.operatorField
            End Get
            Set
                ' Assigning an operator leaves operatorSpecified unchanged.
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                ' Reports whether the operator attribute is present or marked for output.
                Return Me.operatorFieldSpecified
            End Get
            Set
                ' Setting this False omits the attribute.
                Me.operatorFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base of the custom field criteria. internalId (or scriptId) names the custom field the
    ''' criterion applies to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchBooleanCustomField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchLongCustomField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchMultiSelectCustomField)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SearchStringCustomField)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class SearchCustomField
        
        ''' <summary>
        ''' Written as an attribute of the criterion element; while Nothing the attribute is left
        ''' out.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Written as a second attribute beside internalId. No code here checks that at least one
        ''' of the two is set or that both name the same field; with both Nothing the criterion
        ''' carries neither attribute.
        ''' </summary>
        Private scriptIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text as given.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text; it is not parsed as a number, so leading zeros or spaces
                ' go out unchanged.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property scriptId() As String
            Get
                ' Returns the stored script id, Nothing if unset.
                Return Me.scriptIdField
            End Get
            Set
                ' Stores the script id as given; an empty string is still written as an empty
                ' attribute, unlike Nothing.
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
    Partial Public Class SearchMultiSelectCustomField
        Inherits SearchCustomField
        
        ''' <summary>
        ''' Values to match, each written as its own searchValue element with no wrapper because of
        ''' XmlElement. Unlike SearchMultiSelectField, the entries are ListOrRecordRef, so each can
        ''' carry a typeId as well as an internalId or externalId.
        ''' </summary>
        Private searchValueField() As ListOrRecordRef
        
        ''' <summary>
        ''' Operator written as an attribute of the criterion element, next to the inherited
        ''' internalId and scriptId attributes.
        ''' </summary>
        Private operatorField As SearchMultiSelectFieldOperator
        
        ''' <summary>
        ''' Gate for the operator attribute; left False, no operator attribute is written.
        ''' </summary>
        Private operatorFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("searchValue")>  _
        Public Property searchValue() As ListOrRecordRef()
            Get
                ' Returns the stored array reference; Nothing when no searchValue elements were
                ' read.
                Return Me.searchValueField
            End Get
            Set
                ' Stores the caller's array; Nothing or a zero-length array writes no searchValue
                ' elements.
                Me.searchValueField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [operator]() As SearchMultiSelectFieldOperator
            Get
                ' Returns the stored operator even when it will not be sent.
                Return Me.operatorField
            End Get
            Set
                ' Assigning an operator does not set operatorSpecified.
                Me.operatorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property operatorSpecified() As Boolean
            Get
                ' Reports whether the operator attribute is present or marked for output.
                Return Me.operatorFieldSpecified
            End Get
            Set
                ' Only True lets the operator attribute be written.
                Me.operatorFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base of the custom field values in a customFieldList; the concrete type goes out as
    ''' xsi:type. internalId (or scriptId) names the field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BooleanCustomFieldRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DateCustomFieldRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DoubleCustomFieldRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LongCustomFieldRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MultiSelectCustomFieldRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SelectCustomFieldRef)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StringCustomFieldRef)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public MustInherit Class CustomFieldRef
        
        ''' <summary>
        ''' Attribute naming the custom field by internal id; omitted while Nothing.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Attribute naming the custom field by script id. No code here requires it, or checks it
        ''' against internalId, so a value can be sent with either, both or neither.
        ''' </summary>
        Private scriptIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text with no parsing or trimming.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property scriptId() As String
            Get
                ' Returns the stored script id, Nothing if unset.
                Return Me.scriptIdField
            End Get
            Set
                ' Stores the script id; an empty string writes an empty attribute, whereas Nothing
                ' writes none.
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
    Partial Public Class StringCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' The text value, written as a value element. Nothing omits the element while an empty
        ''' string writes an empty value element, so the two are not the same on the wire.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        Public Property value() As String
            Get
                ' Returns the stored text, Nothing if unset.
                Return Me.valueField
            End Get
            Set
                ' Stores the text as given, with no length check or trimming.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SelectCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' The single chosen value, written as one value element holding a ListOrRecordRef; Nothing
        ''' omits the element.
        ''' </summary>
        Private valueField As ListOrRecordRef
        
        '''<remarks/>
        Public Property value() As ListOrRecordRef
            Get
                ' Returns the stored reference, not a copy, so changing its properties changes
                ' what is sent.
                Return Me.valueField
            End Get
            Set
                ' Stores the caller's reference as is.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class MultiSelectCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' Chosen values, written as repeated value elements directly inside the field element
        ''' because of XmlElement. Example: three entries give three sibling value elements; Nothing
        ''' or an empty array gives none.
        ''' </summary>
        Private valueField() As ListOrRecordRef
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("value")>  _
        Public Property value() As ListOrRecordRef()
            Get
                ' Returns the stored array reference.
                Return Me.valueField
            End Get
            Set
                ' Stores the caller's array; later edits to that array change what is sent.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BooleanCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' Has no presence flag, so the serializer writes it even when never assigned; a freshly
        ''' created instance sends a value of false.
        ''' </summary>
        Private valueField As Boolean
        
        '''<remarks/>
        Public Property value() As Boolean
            Get
                ' Returns the stored Boolean, False by default.
                Return Me.valueField
            End Get
            Set
                ' Stores the Boolean; there is no way here to send the field without a value.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class LongCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' Has no presence flag, so an instance whose value was never set still sends 0.
        ''' </summary>
        Private valueField As Long
        
        '''<remarks/>
        Public Property value() As Long
            Get
                ' Returns the stored value, 0 by default.
                Return Me.valueField
            End Get
            Set
                ' Stores the full Long range without bounds checks.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DoubleCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' Has no presence flag, so an unassigned instance sends 0; NaN and infinities go out as
        ''' XmlConvert text such as NaN or INF.
        ''' </summary>
        Private valueField As Double
        
        '''<remarks/>
        Public Property value() As Double
            Get
                ' Returns the stored value.
                Return Me.valueField
            End Get
            Set
                ' Stores the value as given, special values included.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DateCustomFieldRef
        Inherits CustomFieldRef
        
        ''' <summary>
        ''' Has no presence flag, so an unassigned instance sends DateTime.MinValue; the written
        ''' offset depends on the Date's Kind, as for the search date operands.
        ''' </summary>
        Private valueField As Date
        
        '''<remarks/>
        Public Property value() As Date
            Get
                ' Returns the stored date with its Kind.
                Return Me.valueField
            End Get
            Set
                ' Stores the date without converting its Kind.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A value of a custom list or a record, chosen by internalId, as in a select custom field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ListOrRecordRef
        
        ''' <summary>
        ''' Display name, written as a child element rather than an attribute; Nothing omits it.
        ''' Example: internalId "5" with name "Red" gives an element with the attribute
        ''' internalId="5" and a child name element holding Red.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' Written as an attribute; omitted while Nothing.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Written as an attribute. No code here checks that internalId or externalId is set, so an
        ''' instance with neither still serializes, carrying only whatever else was assigned.
        ''' </summary>
        Private externalIdField As String
        
        ''' <summary>
        ''' Written as an attribute beside the two ids; optional, and omitted while Nothing.
        ''' </summary>
        Private typeIdField As String
        
        '''<remarks/>
        Public Property name() As String
            Get
                ' Returns the stored name, Nothing if unset.
                Return Me.nameField
            End Get
            Set
                ' Stores the name as given.
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text without parsing.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Returns the stored external id.
                Return Me.externalIdField
            End Get
            Set
                ' Stores the external id as given.
                Me.externalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property typeId() As String
            Get
                ' Returns the stored type id.
                Return Me.typeIdField
            End Get
            Set
                ' Stores the type id as text.
                Me.typeIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomizationRef
        Inherits RecordRef
        
        ''' <summary>
        ''' Adds a scriptId attribute on top of the members inherited from RecordRef; while Nothing
        ''' the attribute is left out.
        ''' </summary>
        Private scriptIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property scriptId() As String
            Get
                ' Returns the stored script id.
                Return Me.scriptIdField
            End Get
            Set
                ' Stores the script id as given.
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
    Partial Public Class CustomRecordRef
        Inherits BaseRef
        
        ''' <summary>
        ''' Written as an attribute; omitted while Nothing.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Written as an attribute; nothing here checks it against internalId, so both can be sent
        ''' and disagree.
        ''' </summary>
        Private externalIdField As String
        
        ''' <summary>
        ''' Written as an attribute. It is held as a String, not parsed into a number, and is
        ''' omitted while Nothing.
        ''' </summary>
        Private typeIdField As String
        
        ''' <summary>
        ''' Written as an attribute beside the other three; each of the four is independent and
        ''' optional here.
        ''' </summary>
        Private scriptIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text without parsing.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Returns the stored external id.
                Return Me.externalIdField
            End Get
            Set
                ' Stores the external id as given.
                Me.externalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property typeId() As String
            Get
                ' Returns the stored type id.
                Return Me.typeIdField
            End Get
            Set
                ' Stores the type id as text.
                Me.typeIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property scriptId() As String
            Get
                ' Returns the stored script id.
                Return Me.scriptIdField
            End Get
            Set
                ' Stores the script id as given.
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
    Partial Public Class CustomTransactionRef
        Inherits BaseRef
        
        ''' <summary>
        ''' Written as an attribute; omitted while Nothing. The class has the same four attributes
        ''' as CustomRecordRef but is a separate BaseRef subclass, so it goes out under its own
        ''' xsi:type.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Written as an attribute; not checked against internalId.
        ''' </summary>
        Private externalIdField As String
        
        ''' <summary>
        ''' Written as an attribute and held as text; omitted while Nothing.
        ''' </summary>
        Private typeIdField As String
        
        ''' <summary>
        ''' Written as an attribute; optional like the other three.
        ''' </summary>
        Private scriptIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text without parsing.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Returns the stored external id.
                Return Me.externalIdField
            End Get
            Set
                ' Stores the external id as given.
                Me.externalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property typeId() As String
            Get
                ' Returns the stored type id.
                Return Me.typeIdField
            End Get
            Set
                ' Stores the type id as text.
                Me.typeIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property scriptId() As String
            Get
                ' Returns the stored script id.
                Return Me.scriptIdField
            End Get
            Set
                ' Stores the script id as given.
                Me.scriptIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The record a new record is initialized from, such as the purchase order of an item receipt.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class InitializeRef
        Inherits BaseRef
        
        ''' <summary>
        ''' Written as an attribute; omitted while Nothing.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Written as an attribute; no code here requires either id to be set.
        ''' </summary>
        Private externalIdField As String
        
        ''' <summary>
        ''' Type of the source record, written as an attribute. As an enum it starts at its zero
        ''' value, and it is only sent while typeSpecified is True.
        ''' </summary>
        Private typeField As InitializeRefType
        
        ''' <summary>
        ''' Gate for the type attribute. Example: setting type but leaving this False sends the
        ''' reference with only its id attributes, so the receiving side gets no source type.
        ''' </summary>
        Private typeFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text without parsing.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Returns the stored external id.
                Return Me.externalIdField
            End Get
            Set
                ' Stores the external id as given.
                Me.externalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [type]() As InitializeRefType
            Get
                ' Returns the stored type even while typeSpecified is False.
                Return Me.typeField
            End Get
            Set
                ' Assigning a type does not set typeSpecified; both are needed for the attribute
                ' to appear.
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property typeSpecified() As Boolean
            Get
                ' Reports whether the type attribute was read or is marked for output.
                Return Me.typeFieldSpecified
            End Get
            Set
                ' Only True lets the type attribute be written.
                Me.typeFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class InitializeAuxRef
        Inherits BaseRef
        
        ''' <summary>
        ''' Written as an attribute; omitted while Nothing.
        ''' </summary>
        Private internalIdField As String
        
        ''' <summary>
        ''' Written as an attribute; no code here requires either id to be set.
        ''' </summary>
        Private externalIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property internalId() As String
            Get
                ' Returns the stored id text.
                Return Me.internalIdField
            End Get
            Set
                ' Stores the id as text without parsing.
                Me.internalIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property externalId() As String
            Get
                ' Returns the stored external id.
                Return Me.externalIdField
            End Get
            Set
                ' Stores the external id as given.
                Me.externalIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Asks initialize for a new record of type, prefilled from reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class InitializeRecord
        
        ''' <summary>
        ''' Kind of record to create. It has no presence flag, so it is written even when never
        ''' assigned, carrying the enum's zero value in that case.
        ''' </summary>
        Private typeField As InitializeType
        
        ''' <summary>
        ''' Written as a reference child element; Nothing omits it, and nothing here checks that it
        ''' fits the chosen type.
        ''' </summary>
        Private referenceField As InitializeRef
        
        ''' <summary>
        ''' Optional second reference, written as its own child element; Nothing omits it.
        ''' </summary>
        Private auxReferenceField As InitializeAuxRef
        
        '''<remarks/>
        Public Property [type]() As InitializeType
            Get
                ' Returns the stored type, the enum's zero value if never set.
                Return Me.typeField
            End Get
            Set
                ' Stores the type; there is no way here to leave it out of the XML.
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reference() As InitializeRef
            Get
                ' Returns the stored reference object, not a copy.
                Return Me.referenceField
            End Get
            Set
                ' Stores the caller's reference as is.
                Me.referenceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property auxReference() As InitializeAuxRef
            Get
                ' Returns the stored auxiliary reference, Nothing if unset.
                Return Me.auxReferenceField
            End Get
            Set
                ' Stores the caller's auxiliary reference as is.
                Me.auxReferenceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DeletionReason
        
        ''' <summary>
        ''' Reference to a reason code, written as a child element; Nothing omits it.
        ''' </summary>
        Private deletionReasonCodeField As RecordRef
        
        ''' <summary>
        ''' Free text memo written as its own element; Nothing omits it, while an empty string
        ''' writes an empty element.
        ''' </summary>
        Private deletionReasonMemoField As String
        
        '''<remarks/>
        Public Property deletionReasonCode() As RecordRef
            Get
                ' Returns the stored reference, not a copy.
                Return Me.deletionReasonCodeField
            End Get
            Set
                ' Stores the caller's reference as is.
                Me.deletionReasonCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property deletionReasonMemo() As String
            Get
                ' Returns the stored memo.
                Return Me.deletionReasonMemoField
            End Get
            Set
                ' Stores the memo as given, without length checks.
                Me.deletionReasonMemoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Token based login, sent as the tokenPassport header with each call that lists it. The
    ''' signature covers account, consumer key, token, nonce and timestamp.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com"),  _
     System.Xml.Serialization.XmlRootAttribute("tokenPassport", [Namespace]:="urn:messages_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
    Partial Public Class TokenPassport
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Account identifier written as an account child of the tokenPassport header element. The
        ''' class stores it as text and does not validate it; Nothing omits the element.
        ''' </summary>
        Private accountField As String
        
        ''' <summary>
        ''' Written as a consumerKey child element; stored exactly as given, with no trimming.
        ''' </summary>
        Private consumerKeyField As String
        
        ''' <summary>
        ''' Written as a token child element; stored exactly as given.
        ''' </summary>
        Private tokenField As String
        
        ''' <summary>
        ''' Written as a nonce child element. The class only stores the string; producing a new
        ''' value for each header is up to the code that fills the passport.
        ''' </summary>
        Private nonceField As String
        
        ''' <summary>
        ''' Has no presence flag, so it is written on every serialization, as 0 if never assigned.
        ''' Its unit is not set by this class; the code that fills the passport decides it.
        ''' </summary>
        Private timestampField As Long
        
        ''' <summary>
        ''' Signature child element; Nothing omits it. Nothing here computes or checks the signature
        ''' against the other fields, so any change to them has to be followed by a new signature
        ''' from the caller.
        ''' </summary>
        Private signatureField As TokenPassportSignature
        
        '''<remarks/>
        Public Property account() As String
            Get
                ' Returns the stored account text.
                Return Me.accountField
            End Get
            Set
                ' Stores the account text; changing it after the signature was made leaves a stale
                ' signature in place.
                Me.accountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property consumerKey() As String
            Get
                ' Returns the stored consumer key.
                Return Me.consumerKeyField
            End Get
            Set
                ' Stores the consumer key as given.
                Me.consumerKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property token() As String
            Get
                ' Returns the stored token.
                Return Me.tokenField
            End Get
            Set
                ' Stores the token as given.
                Me.tokenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nonce() As String
            Get
                ' Returns the stored nonce.
                Return Me.nonceField
            End Get
            Set
                ' Stores the nonce; reusing one header object keeps the same nonce unless this is
                ' set again.
                Me.nonceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property timestamp() As Long
            Get
                ' Returns the stored timestamp, 0 if never set.
                Return Me.timestampField
            End Get
            Set
                ' Stores the timestamp without range checks.
                Me.timestampField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property signature() As TokenPassportSignature
            Get
                ' Returns the stored signature object, not a copy.
                Return Me.signatureField
            End Get
            Set
                ' Stores the caller's signature object as is.
                Me.signatureField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The Base64 signature as element text; algorithm names how it was made (HMAC-SHA1 here).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class TokenPassportSignature
        
        ''' <summary>
        ''' Written as an algorithm attribute on the signature element; Nothing omits it.
        ''' </summary>
        Private algorithmField As String
        
        ''' <summary>
        ''' Signature text, written as the element's own text content because of XmlText; Nothing
        ''' leaves the element empty.
        ''' </summary>
        Private ValueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property algorithm() As String
            Get
                ' Returns the stored algorithm name.
                Return Me.algorithmField
            End Get
            Set
                ' Stores the algorithm name as given; nothing here checks that it matches how
                ' Value was produced.
                Me.algorithmField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' Returns the stored signature text.
                Return Me.ValueField
            End Get
            Set
                ' Stores the text as given; it is not decoded or checked as Base64 here.
                Me.ValueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SessionResponse
        
        ''' <summary>
        ''' Status of the session call as read from the response; nothing in this class interprets
        ''' it.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Reference to the user returned by the call; Nothing when the response had no userId
        ''' element.
        ''' </summary>
        Private userIdField As RecordRef
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference outright.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property userId() As RecordRef
            Get
                ' Returns the stored user reference.
                Return Me.userIdField
            End Get
            Set
                ' Stores the caller's reference as is.
                Me.userIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The domains of the account's data center; clsDataCenterAwareNetSuiteService sends its calls
    ''' to webservicesDomain.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DataCenterUrls
        
        ''' <summary>
        ''' Domain text as received; Nothing when the response had no restDomain element. The class
        ''' does not parse or validate it.
        ''' </summary>
        Private restDomainField As String
        
        ''' <summary>
        ''' Domain text as received; Nothing when absent. Whatever builds a service URL from it has
        ''' to handle Nothing, since nothing here supplies a fallback.
        ''' </summary>
        Private webservicesDomainField As String
        
        ''' <summary>
        ''' Domain text as received; Nothing when absent, and not validated here.
        ''' </summary>
        Private systemDomainField As String
        
        '''<remarks/>
        Public Property restDomain() As String
            Get
                ' Returns the stored domain text.
                Return Me.restDomainField
            End Get
            Set
                ' Stores the domain text as given.
                Me.restDomainField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property webservicesDomain() As String
            Get
                ' Returns the stored domain text, Nothing if absent.
                Return Me.webservicesDomainField
            End Get
            Set
                ' Stores the domain text; no scheme or trailing slash is added or removed.
                Me.webservicesDomainField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property systemDomain() As String
            Get
                ' Returns the stored domain text.
                Return Me.systemDomainField
            End Get
            Set
                ' Stores the domain text as given.
                Me.systemDomainField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetDataCenterUrlsResult
        
        ''' <summary>
        ''' Status of the lookup; nothing here links it to dataCenterUrls, so a caller checks both.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' The domains returned by the lookup; Nothing when the response had no dataCenterUrls
        ''' element.
        ''' </summary>
        Private dataCenterUrlsField As DataCenterUrls
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dataCenterUrls() As DataCenterUrls
            Get
                ' Returns the stored domains object, not a copy.
                Return Me.dataCenterUrlsField
            End Get
            Set
                ' Stores the caller's object as is.
                Me.dataCenterUrlsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AsyncStatusResult
        
        ''' <summary>
        ''' Job identifier as text; Nothing when the response had none.
        ''' </summary>
        Private jobIdField As String
        
        ''' <summary>
        ''' Job state as an enum. It has no presence flag, so a missing element reads as the enum's
        ''' zero value, indistinguishable here from a reported zero value.
        ''' </summary>
        Private statusField As AsyncStatusType
        
        ''' <summary>
        ''' Progress as a Double. With no presence flag, an absent element reads as 0, the same as a
        ''' reported 0; nothing here bounds it to a range.
        ''' </summary>
        Private percentCompletedField As Double
        
        ''' <summary>
        ''' Remaining time estimate as a Double; an absent element reads as 0, and the unit is
        ''' whatever the response uses.
        ''' </summary>
        Private estRemainingDurationField As Double
        
        '''<remarks/>
        Public Property jobId() As String
            Get
                ' Returns the stored job id.
                Return Me.jobIdField
            End Get
            Set
                ' Stores the job id as given.
                Me.jobIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As AsyncStatusType
            Get
                ' Returns the stored state.
                Return Me.statusField
            End Get
            Set
                ' Stores the state; it is always written when this object is serialized.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property percentCompleted() As Double
            Get
                ' Returns the stored progress value.
                Return Me.percentCompletedField
            End Get
            Set
                ' Stores the value without range checks.
                Me.percentCompletedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property estRemainingDuration() As Double
            Get
                ' Returns the stored estimate.
                Return Me.estRemainingDurationField
            End Get
            Set
                ' Stores the estimate as given.
                Me.estRemainingDurationField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetAllResult
        
        ''' <summary>
        ''' Status of the call; nothing here ties it to the count or list.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Count reported by the response; reads as 0 when absent, so check totalRecordsSpecified.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Presence flag for totalRecords, set True on reading when the element was present and
        ''' required True for it to be written.
        ''' </summary>
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Records returned, each read as the Record subclass its xsi:type names, under the
        ''' XmlInclude list on Record. Nothing checks that its length equals totalRecords.
        ''' </summary>
        Private recordListField() As Record
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                ' Returns the stored count, 0 when unset.
                Return Me.totalRecordsField
            End Get
            Set
                ' Setting the count does not set totalRecordsSpecified.
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing count.
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                ' Only True lets totalRecords be written.
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("record", IsNullable:=false)>  _
        Public Property recordList() As Record()
            Get
                ' Returns the array reference; Nothing when the response had no recordList
                ' element, zero length when it was empty.
                Return Me.recordListField
            End Get
            Set
                ' Stores the caller's array as is.
                Me.recordListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetSavedSearchResult
        
        ''' <summary>
        ''' Status of the call; not linked to the count or list here.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Count reported by the response; reads as 0 when absent.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Presence flag for totalRecords, with the same read and write rule as on the other
        ''' results.
        ''' </summary>
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' References returned, each written or read as a recordRef item inside the recordRefList
        ''' wrapper; Nothing when the wrapper was absent.
        ''' </summary>
        Private recordRefListField() As RecordRef
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                ' Returns the stored count.
                Return Me.totalRecordsField
            End Get
            Set
                ' Setting the count leaves totalRecordsSpecified unchanged.
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing count.
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                ' Only True lets totalRecords be written.
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("recordRef", IsNullable:=false)>  _
        Public Property recordRefList() As RecordRef()
            Get
                ' Returns the array reference held here, not a copy.
                Return Me.recordRefListField
            End Get
            Set
                ' Stores the caller's array as is.
                Me.recordRefListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetCustomizationIdResult
        
        ''' <summary>
        ''' Status of the call; not linked to the count or list here.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Count reported by the response; reads as 0 when absent.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Presence flag for totalRecords.
        ''' </summary>
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Customization references returned, each a customizationRef item inside the wrapper
        ''' element; Nothing when the wrapper was absent. Each entry carries the scriptId that
        ''' CustomizationRef adds.
        ''' </summary>
        Private customizationRefListField() As CustomizationRef
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                ' Returns the stored count.
                Return Me.totalRecordsField
            End Get
            Set
                ' Setting the count leaves totalRecordsSpecified unchanged.
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing count.
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                ' Only True lets totalRecords be written.
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("customizationRef", IsNullable:=false)>  _
        Public Property customizationRefList() As CustomizationRef()
            Get
                ' Returns the array reference held here.
                Return Me.customizationRefListField
            End Get
            Set
                ' Stores the caller's array as is.
                Me.customizationRefListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetSelectValueResult
        
        ''' <summary>
        ''' Status of the call; not linked to the counts or list here.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Count reported by the response; reads as 0 when absent.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Presence flag for totalRecords.
        ''' </summary>
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page count reported by the response; not derived here from totalRecords, and 0 when
        ''' absent.
        ''' </summary>
        Private totalPagesField As Integer
        
        ''' <summary>
        ''' Presence flag for totalPages; check it before using totalPages as a loop bound.
        ''' </summary>
        Private totalPagesFieldSpecified As Boolean
        
        ''' <summary>
        ''' Values returned, each a baseRef item typed only as the abstract BaseRef; a caller tests
        ''' the runtime type of each entry, for example CustomRecordRef, before reading its ids.
        ''' </summary>
        Private baseRefListField() As BaseRef
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                ' Returns the stored count.
                Return Me.totalRecordsField
            End Get
            Set
                ' Setting the count leaves totalRecordsSpecified unchanged.
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing count.
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                ' Only True lets totalRecords be written.
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalPages() As Integer
            Get
                ' Returns the stored page count.
                Return Me.totalPagesField
            End Get
            Set
                ' Stores the page count without checking it against totalRecords.
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalPagesSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing page count.
                Return Me.totalPagesFieldSpecified
            End Get
            Set
                ' Only True lets totalPages be written.
                Me.totalPagesFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("baseRef", IsNullable:=false)>  _
        Public Property baseRefList() As BaseRef()
            Get
                ' Returns the array reference; Nothing when absent, zero length when the wrapper
                ' was empty.
                Return Me.baseRefListField
            End Get
            Set
                ' Stores the caller's array as is.
                Me.baseRefListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetItemAvailabilityResult
        
        ''' <summary>
        ''' Status of the call and the only member this class declares, so any other response
        ''' content is not read into it.
        ''' </summary>
        Private statusField As Status
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetBudgetExchangeRateResult
        
        ''' <summary>
        ''' Status of the call and the only member declared here.
        ''' </summary>
        Private statusField As Status
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetCurrencyRateResult
        
        ''' <summary>
        ''' Status of the call and the only member declared here.
        ''' </summary>
        Private statusField As Status
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetPostingTransactionSummaryResult
        
        ''' <summary>
        ''' Status of the call; not linked to the paging counts here.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Count reported by the response; reads as 0 when absent.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' Presence flag for totalRecords.
        ''' </summary>
        Private totalRecordsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page size reported by the response; 0 when absent.
        ''' </summary>
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' Presence flag for pageSize.
        ''' </summary>
        Private pageSizeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page count reported by the response; not derived here from totalRecords and pageSize.
        ''' </summary>
        Private totalPagesField As Integer
        
        ''' <summary>
        ''' Presence flag for totalPages; an absent value reads as 0.
        ''' </summary>
        Private totalPagesFieldSpecified As Boolean
        
        ''' <summary>
        ''' Position of this page as reported; 0 when absent.
        ''' </summary>
        Private pageIndexField As Integer
        
        ''' <summary>
        ''' Presence flag for pageIndex.
        ''' </summary>
        Private pageIndexFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalRecords() As Integer
            Get
                ' Returns the stored count.
                Return Me.totalRecordsField
            End Get
            Set
                ' Setting the count leaves totalRecordsSpecified unchanged.
                Me.totalRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalRecordsSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing count.
                Return Me.totalRecordsFieldSpecified
            End Get
            Set
                ' Only True lets totalRecords be written.
                Me.totalRecordsFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageSize() As Integer
            Get
                ' Returns the stored page size.
                Return Me.pageSizeField
            End Get
            Set
                ' Stores the page size without checks.
                Me.pageSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pageSizeSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing page size.
                Return Me.pageSizeFieldSpecified
            End Get
            Set
                ' Only True lets pageSize be written.
                Me.pageSizeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property totalPages() As Integer
            Get
                ' Returns the stored page count.
                Return Me.totalPagesField
            End Get
            Set
                ' Stores the page count without checking it against the other counts.
                Me.totalPagesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property totalPagesSpecified() As Boolean
            Get
                ' Tells a reported 0 from a missing page count.
                Return Me.totalPagesFieldSpecified
            End Get
            Set
                ' Only True lets totalPages be written.
                Me.totalPagesFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property pageIndex() As Integer
            Get
                ' Returns the stored index.
                Return Me.pageIndexField
            End Get
            Set
                ' Stores the index without checking it against totalPages.
                Me.pageIndexField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property pageIndexSpecified() As Boolean
            Get
                ' Tells a reported value from a missing one.
                Return Me.pageIndexFieldSpecified
            End Get
            Set
                ' Only True lets pageIndex be written.
                Me.pageIndexFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetServerTimeResult
        
        ''' <summary>
        ''' Status of the call; not linked to serverTime here.
        ''' </summary>
        Private statusField As Status
        
        ''' <summary>
        ''' Time reported by the response. When read, its Kind follows the offset in the response
        ''' text; when absent it stays DateTime.MinValue.
        ''' </summary>
        Private serverTimeField As Date
        
        ''' <summary>
        ''' Presence flag for serverTime; False means the value is the DateTime.MinValue default
        ''' rather than a reported time.
        ''' </summary>
        Private serverTimeFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property status() As Status
            Get
                ' Returns the stored status reference.
                Return Me.statusField
            End Get
            Set
                ' Replaces the status reference.
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property serverTime() As Date
            Get
                ' Returns the stored time with its Kind.
                Return Me.serverTimeField
            End Get
            Set
                ' Stores the time without converting its Kind.
                Me.serverTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property serverTimeSpecified() As Boolean
            Get
                ' Check this before using serverTime, since an absent time reads as
                ' DateTime.MinValue.
                Return Me.serverTimeFieldSpecified
            End Get
            Set
                ' Only True lets serverTime be written.
                Me.serverTimeFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SsoPassport
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class SsoCredentials
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ChangePassword
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ChangeEmail
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetAllRecord
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetSavedSearchRecord
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CustomizationType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class GetSelectValueFieldDescription
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class ItemAvailabilityFilter
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class BudgetExchangeRateFilter
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class CurrencyRateFilter
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PostingTransactionSummaryField
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class PostingTransactionSummaryFilter
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class AttachReference
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class DetachReference
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>  _
    Partial Public Class UpdateInviteeStatusReference
    End Class
    
End Namespace
