Imports ACELibrary.Item

Namespace Item
''' <summary>
''' Integration object for the item business object. The constructor sets only its type and the
''' lookup columns; all other behaviour comes from BaseIntegrationObject.
''' </summary>
Public Class Item
    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        Me.BusinessObjectType = GetType(ACELibrary.Item.Item)

        'GetSchemaDataSet boilerplate requirements- provide details of what constitutes a lookup column
        Me.LookupColumns.Add(New LookupColumn("ITEMTYPE", "//ItemObject/Item/ItemTypeID"))
        ' Each LookupColumn pairs a lookup name with the XPath of the field it fills in the item
        ' message.
        Me.LookupColumns.Add(New LookupColumn("SECTIONTYPE", "//ItemObject/Item/SectionTypeID"))
        Me.LookupColumns.Add(New LookupColumn("GRADE", "//ItemObject/Item/GradeID"))
        ' PRICEUNIT is the same lookup Inventory uses for its UnitID, here under the item
        ' message's own path.
        Me.LookupColumns.Add(New LookupColumn("PRICEUNIT", "//ItemObject/Item/UnitID"))

    End Sub

End Class
End Namespace
