' Exposes the project settings business object through the base integration class without
' overrides.
Namespace ContractManagement

    Public Class Project

        Inherits WelreRix.Base.BaseIntegrationObject

        Public Sub New()
            Me.BusinessObjectType = GetType(ACELibrary.SystemSettings.Project)
        End Sub

    End Class

End Namespace
