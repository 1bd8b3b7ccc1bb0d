' Maps contact XML onto the contact business object for inserts and updates. Each XML-document
' overload first builds the Name element from FirstName and Surname. It then runs Validate, loads
' the changed XML into a DataSet and passes that to mBusinessObject. The string overloads only
' parse and delegate, but they handle failure differently: Insert returns -1, while Update
' rethrows the parse error. The constructor fills the inherited business object type and lookup
' columns.
Namespace Contact

    Public Class Contact

        Inherits WelreRix.Base.BaseIntegrationObject


        Public Sub New()

            Me.BusinessObjectType = GetType(ACELibrary.Contact.Contact)

            ' Each lookup pairs a key with an XPath to an ID element under /ContactObject/Contact.
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("COMPANYNAME", "//ContactObject/Contact/CompanyID"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("COMPANYTYPE", "//ContactObject/Contact/CompanyTypeID"))
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("DOCUMENTTRANSMITTALREASON", "//ContactObject/Contact/DocumentTransmittalReasonID"))

        End Sub

        Public Overrides Function Insert(ByVal xmlString As String) As Integer
            Dim xmlDoc As New Xml.XmlDocument
            Try
                xmlDoc.LoadXml(xmlString)
            Catch ex As Exception
                ' A parse failure gives -1, the same value a failed validation gives, so callers
                ' cannot tell the two cases apart.
                Return -1
            End Try

            Return Insert(xmlDoc)
        End Function

        Public Overrides Function Insert(ByVal xmlDocument As Xml.XmlDocument) As Integer

            Dim businessObjectDataSet As New DataSet
            Dim FirstName As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/FirstName")
            Dim SurName As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/Surname")
            Dim Name As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/Name")

            ' When Name is absent it is created and placed right after ContactID. If ContactID is
            ' also absent, InsertAfter with a null reference puts Name first among the Contact
            ' children.
            If Name Is Nothing Then
                Dim ContactNode As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/ContactID")
                Name = xmlDocument.CreateNode(Xml.XmlNodeType.Element, "Name", "")
                xmlDocument.SelectSingleNode("/ContactObject/Contact").InsertAfter(Name, ContactNode)
            End If

            ' Name is never Nothing at this point, so any FirstName or Surname overwrites a Name
            ' the caller supplied. Example: FirstName " Ann " and Surname "Lee" give "Ann, Lee",
            ' and Surname "Lee" alone gives "Lee". With neither, Name keeps its text, which is
            ' empty if it was just created.
            If FirstName IsNot Nothing AndAlso SurName IsNot Nothing AndAlso Name IsNot Nothing Then
                Name.InnerText = FirstName.InnerText.Trim & ", " & SurName.InnerText.Trim
            ElseIf FirstName IsNot Nothing AndAlso Name IsNot Nothing Then
                Name.InnerText = FirstName.InnerText.Trim
            ElseIf SurName IsNot Nothing AndAlso Name IsNot Nothing Then
                Name.InnerText = SurName.InnerText.Trim
            End If


            ' Validation runs after Name is derived, so it checks the derived value.
            If Validate(xmlDocument) = False Then
                Return -1
            End If
            Dim StringReader As New System.IO.StringReader(xmlDocument.InnerXml)
            businessObjectDataSet.ReadXml(StringReader)

            ' The result is whatever the business object's Insert returns.
            Return Me.mBusinessObject.Insert(businessObjectDataSet)

        End Function

        ''' <summary>
        ''' Passes the parse error on when the string does not parse, so nothing is updated.
        ''' </summary>
        Public Overrides Sub Update(ByVal xmlString As String)
            Dim xmlDoc As New System.Xml.XmlDocument
            Try
                xmlDoc.LoadXml(xmlString)
            Catch ex As Exception
                Throw
            End Try

            Me.Update(xmlDoc)

        End Sub

        ''' <summary>
        ''' Name is derived the same way as in Insert.
        ''' </summary>
        Public Overrides Sub Update(ByVal xmlDocument As Xml.XmlDocument)

            Dim businessObjectDataSet As New DataSet

            Dim FirstName As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/FirstName")
            Dim SurName As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/Surname")
            Dim Name As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/Name")

            If Name Is Nothing Then
                Dim ContactNode As System.Xml.XmlNode = xmlDocument.SelectSingleNode("/ContactObject/Contact/ContactID")
                Name = xmlDocument.CreateNode(Xml.XmlNodeType.Element, "Name", "")
                xmlDocument.SelectSingleNode("/ContactObject/Contact").InsertAfter(Name, ContactNode)
            End If

            If FirstName IsNot Nothing AndAlso SurName IsNot Nothing AndAlso Name IsNot Nothing Then
                Name.InnerText = FirstName.InnerText.Trim & ", " & SurName.InnerText.Trim
            ElseIf FirstName IsNot Nothing AndAlso Name IsNot Nothing Then
                Name.InnerText = FirstName.InnerText.Trim
            ElseIf SurName IsNot Nothing AndAlso Name IsNot Nothing Then
                Name.InnerText = SurName.InnerText.Trim
            End If


            ' When validation fails, nothing is written and the caller gets no signal.
            If Validate(xmlDocument) = True Then

                Dim StringReader As New System.IO.StringReader(xmlDocument.InnerXml)
                businessObjectDataSet.ReadXml(StringReader)
                Me.mBusinessObject.Update(businessObjectDataSet)

            End If

        End Sub

    End Class

End Namespace
