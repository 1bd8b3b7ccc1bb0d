Imports ACELibrary.Item

Namespace Item
Public Class Inventory
    Inherits WelreRix.Base.BaseIntegrationObject

    ''' <summary>
    ''' Stock held of an item at a location. Only the business object type and the lookups are set;
    ''' all other behaviour is inherited.
    ''' </summary>
    Public Sub New()

        Me.BusinessObjectType = GetType(ACELibrary.Item.Inventory)

        'GetSchemaDataSet boilerplate requirements- provide details of what constitutes a lookup column
        Me.LookupColumns.Add(New LookupColumn("ITEMLOCATION-ALL", "//InventoryObject/Inventory/ItemLocationID"))
        Me.LookupColumns.Add(New LookupColumn("ITEMCLASSIFICATION", "//InventoryObject/Inventory/ItemClassificationID"))
        Me.LookupColumns.Add(New LookupColumn("PRICEUNIT", "//InventoryObject/Inventory/UnitID"))

    End Sub

End Class
End Namespace
