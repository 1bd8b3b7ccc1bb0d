' Binds the cost code integration object to the library CostCode type and adds one lookup that
' resolves CostCentreID through the CostCentre lookup.
Namespace SystemSettings

    Public Class CostCode
        Inherits WelreRix.Base.BaseIntegrationObject


#Region " Contructors "

        Public Sub New()
            MyBase.new()

            Me.BusinessObjectType = GetType(ACELibrary.SystemSettings.CostCode)
            Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("CostCentre", _
                "//CostCodeObject/CostCode/CostCentreID"))
        End Sub

#End Region

    End Class


End Namespace
