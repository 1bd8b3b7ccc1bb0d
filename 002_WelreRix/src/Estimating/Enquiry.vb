' Configures the enquiry integration object: it binds to ACELibrary's Enquiry type, registers one
' relation from Enquiry.EnquiryID to EstimateEnquiry.EnquiryID, and adds ten lookup columns. Every
' lookup XPath goes through ContractObject/Enquiry, so the XML this object handles needs Enquiry
' elements under a ContractObject element for those paths to match.
Namespace Estimating
Public Class Enquiry
    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Estimating.Enquiry)

        ' Relations
        Dim relation As New Base.BaseIntegrationObject.Relation("Enquiry")
        relation.ParentColumns.Add(New Base.BaseIntegrationObject.RelationColumn("Enquiry", "EnquiryID"))
        relation.ChildColumns.Add(New Base.BaseIntegrationObject.RelationColumn("EstimateEnquiry", "EnquiryID"))
        Me.Relations.Add(relation)

        ' Lookups
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ENQUIRYOPENCLOSED", "//ContractObject/Enquiry/EnquiryStatusID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("CUSTOMER", "//ContractObject/Enquiry/CustomerID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ENQUIRYCATEGORY", "//ContractObject/Enquiry/EnquiryCategoryID"))
        ' AsQuoteID is checked against the ENQUIRY lookup, the only lookup here named after this
        ' object itself.
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ENQUIRY", "//ContractObject/Enquiry/AsQuoteID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("DESIGNTYPE", "//ContractObject/Enquiry/DesignTypeID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("DESIGNER", "//ContractObject/Enquiry/DesignerID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ARCHITECT", "//ContractObject/Enquiry/ArchitectID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ENGINEER", "//ContractObject/Enquiry/EngineerID"))
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("QUANTITYSURVEYOR", "//ContractObject/Enquiry/QuantitySurveyorID"))
        ' ENQUIRYSTATUS on StatusID is separate from ENQUIRYOPENCLOSED on EnquiryStatusID; the two
        ' status fields use different lookups.
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ENQUIRYSTATUS", "//ContractObject/Enquiry/StatusID"))

    End Sub

End Class
End Namespace
