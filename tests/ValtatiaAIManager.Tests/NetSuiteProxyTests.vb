Imports System.Xml
Imports System.Xml.Serialization
Imports Valtatia.AI.Manager.com.netsuite.webservices

''' <summary>
''' Serializes a customer search through the generated proxy types and checks by XPath that each
''' element and attribute is written in the namespace its schema gives it.
''' </summary>
Public Class NetSuiteProxyTests
    ''' <summary>
    ''' The four namespace constants are bound below to the prefixes c, g, r and m; if an element is
    ''' written in another namespace, SelectSingleNode returns Nothing and the member access after
    ''' it throws.
    ''' </summary>
    Private Const CoreNs As String = "urn:core_2018_2.platform.webservices.netsuite.com"
    Private Const CommonNs As String = "urn:common_2018_2.platform.webservices.netsuite.com"
    Private Const RelationshipsNs As String = "urn:relationships_2018_2.lists.webservices.netsuite.com"
    Private Const MessagesNs As String = "urn:messages_2018_2.platform.webservices.netsuite.com"

    <Fact>
    Public Sub CustomerSearchGoesOutInTheSchemaNamespaces()
        ' Building the proxy maps every type its web methods reach; a type the serializer can't map throws here.
        Dim service As New NetSuiteService()

        ' The request clsNetSuite.GetCustomerList sends for active customers of secondary subsidiary 2.
        Dim subsidiary As New SearchMultiSelectField With {.operator = SearchMultiSelectFieldOperator.anyOf, .operatorSpecified = True,
            .searchValue = New RecordRef() {New RecordRef With {.internalId = "2"}}}
        Dim search As New CustomerSearch With {
            .basic = New CustomerSearchBasic With {.isInactive = New SearchBooleanField With {.searchValue = False, .searchValueSpecified = True}},
            .mseSubsidiaryJoin = New MseSubsidiarySearchBasic With {.subsidiary = subsidiary}}

        Dim writer As New StringWriter()
        ' The root override names the element searchRecord in the messages namespace, and
        ' serializing as the base type SearchRecord makes the serializer write the CustomerSearch
        ' subtype as xsi:type.
        Dim serializer As New XmlSerializer(GetType(SearchRecord), New XmlRootAttribute("searchRecord") With {.Namespace = MessagesNs})
        serializer.Serialize(writer, search)
        Dim doc As New XmlDocument()
        doc.LoadXml(writer.ToString())
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("m", MessagesNs) : ns.AddNamespace("c", CoreNs) : ns.AddNamespace("g", CommonNs) : ns.AddNamespace("r", RelationshipsNs)

        Dim root As XmlElement = doc.DocumentElement
        ' xsi:type is written as "prefix:CustomerSearch"; the serializer picks the prefix, so it
        ' is split off at the colon and resolved on the root to its namespace.
        Dim xsiType() As String = root.GetAttribute("type", "http://www.w3.org/2001/XMLSchema-instance").Split(":"c)
        Assert.Equal("CustomerSearch", xsiType(1))
        Assert.Equal(RelationshipsNs, root.GetNamespaceOfPrefix(xsiType(0)))
        ' The boolean is written as lowercase "false", and only because searchValueSpecified is
        ' True.
        Assert.Equal("false", doc.SelectSingleNode("/m:searchRecord/r:basic/g:isInactive/c:searchValue", ns).InnerText)
        Dim join As XmlElement = CType(doc.SelectSingleNode("/m:searchRecord/r:mseSubsidiaryJoin/g:subsidiary", ns), XmlElement)
        ' operator is written as an attribute, and only because operatorSpecified is True.
        Assert.Equal("anyOf", join.GetAttribute("operator"))
        ' RecordRef writes internalId as an attribute of searchValue, not as a child element.
        Assert.Equal("2", CType(join.SelectSingleNode("c:searchValue", ns), XmlElement).GetAttribute("internalId"))
    End Sub
End Class
