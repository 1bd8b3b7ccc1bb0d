' Binds the facility integration object to the library Facility type and adds a relation named
' Facility that has FacilityID as its parent column and no child columns.
Namespace SystemSettings

    Public Class Facility
        Inherits WelreRix.Base.BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.new()

            Me.BusinessObjectType = GetType(ACELibrary.SystemSettings.Facility)

            Dim tmpRelation As Base.BaseIntegrationObject.Relation

            tmpRelation = New Base.BaseIntegrationObject.Relation("Facility")
            tmpRelation.ParentColumns.Add(New Base.BaseIntegrationObject.RelationColumn("Facility", "FacilityID"))

            Me.Relations.Add(tmpRelation)

        End Sub

#End Region

    End Class


End Namespace
