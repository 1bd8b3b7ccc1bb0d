' Sets up the integration object for single purchase order items. It binds to the library
' PurchaseOrderItem type and maps location, cost code, unit and tax code lookups under the
' PurchaseOrderItemObject root. No relation is registered.
Imports WelreRix.Base


Namespace Suppliers

    Public Class PurchaseOrderItem
        Inherits WelreRix.Base.BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.New()
            Me.BusinessObjectType = GetType(ACELibrary.Suppliers.PurchaseOrderItem)
            Me.LookupColumns.Add(New LookupColumn("DELIVERTOLOCATION", "//PurchaseOrderItemObject/PurchaseOrderItem/ItemLocationID"))
            Me.LookupColumns.Add(New LookupColumn("COSTCODE", "//PurchaseOrderItemObject/PurchaseOrderItem/CostCodeID"))
            Me.LookupColumns.Add(New LookupColumn("PRICEUNIT", "//PurchaseOrderItemObject/PurchaseOrderItem/UnitID"))
            Me.LookupColumns.Add(New LookupColumn("TAXCODE", "//PurchaseOrderItemObject/PurchaseOrderItem/TaxCodeID"))

        End Sub

#End Region

#Region " Public Properties & Methods "

#Region " Search "

        ''' <summary>
        ''' Name-based search is turned off for items: it always throws NotSupportedException,
        ''' naming the method and type, and it is hidden from IntelliSense and property grids.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As System.Xml.XmlDocument

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Function

#End Region


#End Region

    End Class

End Namespace
