' Exposes the detailed contract listing business object and three read methods that return its
' drawings, marks and mark items as XML. Each method casts the inherited mBusinessObject to the
' listing type and calls the matching method. It then loads DataSet.GetXml into a new XmlDocument,
' so the result holds data without a schema.
Namespace ContractManagement

    Public Class ContractDetailedListing

        Inherits WelreRix.Base.BaseIntegrationObject

        Public Sub New()

            Me.BusinessObjectType = GetType(ACELibrary.ContractManagement.Detailed.ContractListing)

            Dim Relation As WelreRix.Base.BaseIntegrationObject.Relation

            ' This relation names only a parent column, ContractListingID, and no child columns.
            Relation = New WelreRix.Base.BaseIntegrationObject.Relation("ContractListing")
            Relation.ParentColumns.Add(New WelreRix.Base.BaseIntegrationObject.RelationColumn("ContractListing", "ContractListingID"))
            Me.Relations.Add(Relation)

        End Sub

        Public Function GetDrawings(ByVal ContractDetailedListingID As Integer) As Xml.XmlDocument

            Dim businessObject As New ACELibrary.ContractManagement.Detailed.ContractListing(WelreRix.Connection.BrivoRixUserName, WelreRix.Connection.ConnectionString)

            Dim businessObjectDataSet As New DataSet
            Dim xmlDocument As New Xml.XmlDocument

            ' CType throws InvalidCastException if mBusinessObject is not a ContractListing.
            businessObjectDataSet = CType(Me.mBusinessObject, ACELibrary.ContractManagement.Detailed.ContractListing).GetDrawings(ContractDetailedListingID)
            xmlDocument.LoadXml(businessObjectDataSet.GetXml)

            Return xmlDocument

        End Function

        Public Function GetMarks(ByVal ContractDetailedListingID As Integer, Optional ByVal ContractDrawingID As Integer = 0, Optional ByVal DisplayPhases As Boolean = False) As Xml.XmlDocument

            Dim businessObject As New ACELibrary.ContractManagement.Detailed.ContractListing(WelreRix.Connection.BrivoRixUserName, WelreRix.Connection.ConnectionString)

            Dim businessObjectDataSet As New DataSet
            Dim xmlDocument As New Xml.XmlDocument

            ' ContractDrawingID and DisplayPhases pass through with their defaults of 0 and False;
            ' the last two arguments are always False.
            businessObjectDataSet = CType(Me.mBusinessObject, ACELibrary.ContractManagement.Detailed.ContractListing).GetMarks(ContractDetailedListingID, ContractDrawingID, DisplayPhases, False, False)
            xmlDocument.LoadXml(businessObjectDataSet.GetXml)

            Return xmlDocument

        End Function

        Public Function GetMarkItems(ByVal ContractMarkID As Integer) As Xml.XmlDocument

            Dim businessObject As New ACELibrary.ContractManagement.Detailed.ContractListing(WelreRix.Connection.BrivoRixUserName, WelreRix.Connection.ConnectionString)

            Dim businessObjectDataSet As New DataSet
            Dim xmlDocument As New Xml.XmlDocument

            ' Guid.Empty and False are always passed, so callers choose only the mark.
            businessObjectDataSet = CType(Me.mBusinessObject, ACELibrary.ContractManagement.Detailed.ContractListing).GetMarkItems(ContractMarkID, System.Guid.Empty, False)
            xmlDocument.LoadXml(businessObjectDataSet.GetXml)

            Return xmlDocument

        End Function

    End Class

End Namespace
