' Binds the integration wrapper to ProductionStage, with no relations, lookups or overrides.
Imports ACELibrary.Production
Imports WelreRix.Base

Namespace Production
Public Class ProductionStage
    Inherits BaseIntegrationObject

    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.ProductionStage)

    End Sub

End Class
End Namespace
