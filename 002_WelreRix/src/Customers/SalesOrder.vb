' Binds the integration object to ACELibrary's SalesOrder type, with no relations or lookups.
Namespace Customers
Public Class SalesOrder

    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Customers.SalesOrder)

    End Sub

End Class
End Namespace
