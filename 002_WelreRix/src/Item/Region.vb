' Binds the base integration behaviour to ACELibrary's Region business object.
Imports ACELibrary.Item

Namespace Item
Public Class Region
    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()
        Me.BusinessObjectType = GetType(ACELibrary.Item.Region)
    End Sub

End Class
End Namespace
