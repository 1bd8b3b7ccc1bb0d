' Binds the cost centre integration object to the library CostCentre type; everything else comes
' from the base class.
Namespace SystemSettings

    Public Class CostCentre
        Inherits WelreRix.Base.BaseIntegrationObject


#Region " Contructors "

        Public Sub New()
            MyBase.new()

            Me.BusinessObjectType = GetType(ACELibrary.SystemSettings.CostCentre)
        End Sub

#End Region

    End Class


End Namespace
