' Binds the integration wrapper to ProductionWorkStation, with no relations, lookups or overrides.
Imports ACELibrary.Production
Imports WelreRix.Base

Namespace Production
Public Class ProductionWorkStation
    Inherits BaseIntegrationObject


    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.ProductionWorkStation)
    End Sub

End Class
End Namespace
