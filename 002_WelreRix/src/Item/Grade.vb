' Configures the grade integration object: the constructor binds it to ACELibrary's Grade type,
' links Grade.GradeID to GradeCrossReference.GradeID and adds the ALLREGIONS lookup on
' //GradeObject/Grade/RegionID. The four user-field members, two reading and two updating, are
' overridden to throw, and their attributes hide them from IntelliSense and designers' property
' grids.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

Namespace Item
Public Class Grade

    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Item.Grade)

        ' Relations
        Dim relation As New Base.BaseIntegrationObject.Relation("Grade")
        relation.ParentColumns.Add(New Base.BaseIntegrationObject.RelationColumn("Grade", "GradeID"))
        relation.ChildColumns.Add(New Base.BaseIntegrationObject.RelationColumn("GradeCrossReference", "GradeID"))
        Me.Relations.Add(relation)

        ' Lookups
        Me.LookupColumns.Add(New Base.BaseIntegrationObject.LookupColumn("ALLREGIONS", "//GradeObject/Grade/RegionID"))

    End Sub

#Region "Helper Methods"

    ''' <summary>
    ''' Grade Business Object has no UserFields, so these methods are overridden
    ''' to throw a NotSupportedException.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Overrides Function GetUserFields() As XmlDocument

        ' The message names the current method through MethodBase.GetCurrentMethod and the object
        ' through ToString, so each override reports itself without a hard-coded name.
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), Me.ToString))

    End Function

    ''' <summary>
    ''' Hidden like GetUserFields; every call fails before xmlDocument is read, so no user-field
    ''' update reaches a grade.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Overrides Sub UpdateUserFields(ByVal xmlDocument As XmlDocument)

        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), Me.ToString))

    End Sub

    ''' <summary>
    ''' Grade Business Object has no UserFields, so these methods are overridden
    ''' to throw a NotSupportedException.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As XmlDocument

        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), Me.ToString))

    End Function

    ''' <summary>
    ''' The per-record update takes BusinessObjectID and xmlDocument but uses neither; the exception
    ''' is raised first.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As XmlDocument)

        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), Me.ToString))

    End Sub

#End Region

End Class
End Namespace
