' Binds the integration wrapper to the Production work order business object. It declares how
' process rows link to the work order row, and registers six lookups, each pairing a lookup key
' with the XPath of the work order field it applies to. All setup happens in the constructor, so
' every instance carries the same relation and lookups.
Imports ACELibrary.Production
Imports WelreRix.Base

Namespace Production
Public Class ProductionWorkOrder
    Inherits BaseIntegrationObject


    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.ProductionWorkOrder)

        ' The relation is named after the parent table. It joins
        ' ProductionWorkOrder.ProductionWorkOrderID to
        ' ProductionWorkOrderProcess.ProductionWorkOrderID.
        Dim ProductionWorkOrderProcess As New BaseIntegrationObject.Relation("ProductionWorkOrder")
        ProductionWorkOrderProcess.ParentColumns.Add(New BaseIntegrationObject.RelationColumn("ProductionWorkOrder", "ProductionWorkOrderID"))
        ProductionWorkOrderProcess.ChildColumns.Add(New BaseIntegrationObject.RelationColumn("ProductionWorkOrderProcess", "ProductionWorkOrderID"))
        Me.Relations.Add(ProductionWorkOrderProcess)


        ' All six paths share the prefix //ProductionWorkOrderObject/ProductionWorkOrder. Renaming
        ' the root element or the table means editing every entry.
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("STATUS", _
                                                                   "//ProductionWorkOrderObject/ProductionWorkOrder/StatusID"))
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("WORKORDERTYPE", _
                                                                  "//ProductionWorkOrderObject/ProductionWorkOrder/WorkOrderTypeID"))
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("ITEMLOCATION-ALL", _
                                                                 "//ProductionWorkOrderObject/ProductionWorkOrder/ItemLocationID"))
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("TIMEUNITS", _
                                                                "//ProductionWorkOrderObject/ProductionWorkOrder/DisplayTimeUnitID"))
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("PRODUCTIONWORKSTATION", _
                                                               "//ProductionWorkOrderObject/ProductionWorkOrder/ProductionWorkStationID"))
        Me.LookupColumns.Add(New BaseIntegrationObject.LookupColumn("PRODUCTIONPROCESS", _
                                                                "//ProductionWorkOrderObject/ProductionWorkOrder/ProductionProcessID"))

    End Sub

End Class
End Namespace
