' Maps contract XML onto the contract business object and adds an update rule and an open-only
' search filter. The constructor declares two relations keyed on Contract.ContractID, plus lookup
' columns for ID elements. Both Update overloads read the stored contract through GetByID and copy
' its LocationID over any LocationID the caller sent, so Update cannot change a contract's
' location. The string overload does this and then calls the document overload, which repeats it.
' Search reuses the base search and filters its rows by Status.
Namespace ContractManagement

    Public Class Contract

        Inherits WelreRix.Base.BaseIntegrationObject

        Public Sub New()

            Me.BusinessObjectType = GetType(ACELibrary.ContractManagement.Contract)

            Dim Relation As WelreRix.Base.BaseIntegrationObject.Relation

            ' The relation named "Contract" links the Contract parent to ContractPhase as its
            ' child.
            Relation = New WelreRix.Base.BaseIntegrationObject.Relation("Contract")
            Relation.ParentColumns.Add(New WelreRix.Base.BaseIntegrationObject.RelationColumn("Contract", "ContractID"))
            Relation.ChildColumns.Add(New WelreRix.Base.BaseIntegrationObject.RelationColumn("ContractPhase", "ContractID"))
            Me.Relations.Add(Relation)

            Relation = New WelreRix.Base.BaseIntegrationObject.Relation("ContractInvoiceSchedule")
            Relation.ParentColumns.Add(New WelreRix.Base.BaseIntegrationObject.RelationColumn("Contract", "ContractID"))
            Relation.ChildColumns.Add(New WelreRix.Base.BaseIntegrationObject.RelationColumn("ContractInvoiceSchedule", "ContractID"))
            Me.Relations.Add(Relation)

            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("ENQUIRY", "//ContractObject/Contract/EnquiryID"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("PHASELOTSOURCE", "//ContractObject/Contract/PhaseSource"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("STATUS", "//ContractObject/Contract/StatusID"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("PROJECT", "//ContractObject/Contract/ProjectID"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("CUSTOMER", "//ContractObject/Contract/CustomerID"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("GRADE", "//ContractObject/Contract/DefaultGradeID"))

        End Sub

        ''' <summary>
        ''' If the XML does not parse, ContractID is missing or bad, or the stored contract cannot
        ''' be read, the exception propagates to the caller.
        ''' </summary>
        Public Overrides Sub Update(ByVal xmlString As String)
            Dim xmlDoc As New Xml.XmlDocument
            Try
                xmlDoc.LoadXml(xmlString)
                Dim ContractNode As System.Xml.XmlNode = xmlDoc.SelectSingleNode("/ContractObject/Contract/ContractID")
                Dim LocationNode As System.Xml.XmlNode = xmlDoc.SelectSingleNode("/ContractObject/Contract/LocationID")
                ' ContractID is read as Int64 and narrowed with CInt, so " 42 " becomes 42, while
                ' a value above Int32.MaxValue throws OverflowException.
                Dim oldLocationID As System.Xml.XmlNode = GetByID(CInt(Convert.ToInt64(ContractNode.InnerText.Trim))).SelectSingleNode("/ContractObject/Contract/LocationID")
                ' Only an incoming LocationID is overwritten; none is added when the caller omits
                ' it.
                If LocationNode IsNot Nothing Then
                    LocationNode.InnerText = oldLocationID.InnerText
                End If
            Catch ex As Exception
                Throw
            End Try

            Me.Update(xmlDoc)

        End Sub


        ''' <summary>
        ''' As in the string overload, conversion and lookup errors propagate to the caller here.
        ''' </summary>
        Public Overrides Sub Update(ByVal xmlDocument As Xml.XmlDocument)

            Dim businessObjectDataSet As New DataSet

            Dim ContractNode As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContractObject/Contract/ContractID")
            Dim LocationNode As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContractObject/Contract/LocationID")

            ' This also runs when the string overload calls in, so that path fetches the stored
            ' contract twice.
            Dim oldLocationID As System.Xml.XmlNode = GetByID(CInt(Convert.ToInt64(ContractNode.InnerText.Trim))).SelectSingleNode("/ContractObject/Contract/LocationID")
            If LocationNode IsNot Nothing Then
                LocationNode.InnerText = oldLocationID.InnerText
            End If

            ' When validation fails, the update is skipped without a signal to the caller.
            If Validate(xmlDocument) = True Then

                Dim StringReader As New System.IO.StringReader(xmlDocument.InnerXml)
                businessObjectDataSet.ReadXml(StringReader)
                Me.mBusinessObject.Update(businessObjectDataSet)

            End If

        End Sub

        ''' <summary>
        ''' When OnlyShowOpenContracts is True, non-open contracts are removed.
        ''' </summary>
        Public Overloads Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, ByVal OnlyShowOpenContracts As Boolean, Optional ByVal RowCount As Integer = 1000) As System.Xml.XmlDocument
            Dim xmlDocument As New Xml.XmlDocument

            xmlDocument = MyBase.Search(BusinessObjectID, Name, RowCount)

            Dim DataSet As New DataSet
            ' The base result is loaded into a DataSet so its rows can be filtered by the Status
            ' column.
            DataSet.ReadXml(New Xml.XmlNodeReader(xmlDocument))

            ' When OnlyShowOpenContracts is True, each row whose Status is not 'Open' is removed. AcceptChanges then drops the deleted
            ' rows, so they are not written out.
            Dim tempSelection() As DataRow = DataSet.Tables(0).Select("[Status] <> 'Open'")
            ' Example: with rows whose Status is Open, Closed and Open, two rows come back when
            ' the flag is True and all three when it is False.
            If OnlyShowOpenContracts AndAlso tempSelection IsNot Nothing AndAlso tempSelection.Length > 0 Then
                For i As Int32 = 0 To tempSelection.Length - 1
                    tempSelection(i).Delete()
                Next
                DataSet.AcceptChanges()
            End If

            Dim xmlString As New System.IO.StringWriter

            xmlDocument = New Xml.XmlDocument
            ' WriteSchema puts an inline schema ahead of the data in the returned document.
            DataSet.WriteXml(xmlString, XmlWriteMode.WriteSchema)

            xmlDocument.LoadXml(xmlString.ToString)
            Return xmlDocument
        End Function

    End Class

End Namespace
