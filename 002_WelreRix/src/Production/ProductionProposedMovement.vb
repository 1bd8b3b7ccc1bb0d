' Wraps proposed production movements. Delete is overridden so the record is first loaded by ID
' and then passed to the business object's own Delete.
Imports ACELibrary.Production
Imports WelreRix.Base
Imports ACELibrary.Base

Namespace Production
Public Class ProductionProposedMovement
    Inherits BaseIntegrationObject


    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.ProductionProposedMovement)

    End Sub

    Public Overrides Sub Delete(ByVal BusinessObjectID As Integer)

        Dim prodPropMovement As Object
        Dim baseBusinessObj As BaseBusinessObject

        prodPropMovement = DirectCast(mBusinessObject, ACELibrary.Production.ProductionProposedMovement)

        ' The cast to BaseBusinessObject gives access to its GetByID and Delete members.
        baseBusinessObj = DirectCast(prodPropMovement, BaseBusinessObject)

        baseBusinessObj.Delete(baseBusinessObj.GetByID(BusinessObjectID, False, ""))

    End Sub
End Class
End Namespace
