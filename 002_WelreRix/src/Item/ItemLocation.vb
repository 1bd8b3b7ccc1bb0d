' Binds the base integration behaviour to ACELibrary's ItemLocation business object, linking each
' location to Address rows whose SourceKey holds the ItemLocationID, and adds a search by ID, name
' and contract-site flag.
Imports ACELibrary.Item
Imports System.Xml

Namespace Item
Public Class ItemLocation
    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        Me.BusinessObjectType = GetType(ACELibrary.Item.ItemLocation)

        Dim rel As New Relation("ItemLocation")
        rel.ParentColumns.Add(New RelationColumn("ItemLocation", "ItemLocationID"))
        rel.ChildColumns.Add(New RelationColumn("Address", "SourceKey"))
        Me.Relations.Add(rel)

        'GetSchemaDataSet boilerplate requirements- provide details of what constitutes a lookup column
        Me.LookupColumns.Add(New LookupColumn("LOCATIONTYPE-NOSITE", "//ItemLocationObject/ItemLocation/ItemLocationTypeID"))

    End Sub

    Overloads Function Search(ByVal BusinessObjectID As Integer, _
                              ByVal Name As String, _
                              ByVal ShowContractSites As Boolean, _
                              Optional ByVal RowCount As Integer = 1000) As XmlDocument

        Dim ds As New DataSet
        Dim xmlDoc As New XmlDocument
        Dim ItemLocationID As Object
        ' An ID of 0 is sent as DBNull rather than 0.
        If BusinessObjectID = 0 Then
            ItemLocationID = DBNull.Value
        Else
            ItemLocationID = BusinessObjectID
        End If

        ' Parameters are positional with RowCount first; the cast throws InvalidCastException if
        ' mBusinessObject is not an ACELibrary ItemLocation.
        Dim params() As Object = {RowCount, ItemLocationID, Name, ShowContractSites}
        ds = CType(mBusinessObject, ACELibrary.Item.ItemLocation).Search(params)

        xmlDoc.LoadXml(ds.GetXml())
        Return xmlDoc
    End Function

End Class
End Namespace
