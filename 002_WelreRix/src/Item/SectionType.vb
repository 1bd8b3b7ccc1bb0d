' Binds the base integration behaviour to ACELibrary's SectionType business object, relating each
' section type to its grade rows and naming three lookup columns. User-field support is switched
' off: those members are hidden and throw.
Imports ACELibrary.Item
Imports System.Xml

Namespace Item
Public Class SectionType
    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        Me.BusinessObjectType = GetType(ACELibrary.Item.SectionType)

        ' Grades are children of a section type through SectionTypeID, a column present on both
        ' the SectionType and SectionTypeGrade tables.
        Dim rel As New Relation("SectionType")
        rel.ParentColumns.Add(New RelationColumn("SectionType", "SectionTypeID"))
        rel.ChildColumns.Add(New RelationColumn("SectionTypeGrade", "SectionTypeID"))
        Me.Relations.Add(rel)

        'GetSchemaDataSet boilerplate requirements- provide details of what constitutes a lookup column
        Me.LookupColumns.Add(New LookupColumn("NESTINGANDORDERINGTYPE", "//SectionTypeObject/SectionType/NestingAndOrderingTypeID"))
        ' Lookup paths are rooted at the SectionTypeObject wrapper and the SectionType header, so
        ' they only match documents with that nesting.
        Me.LookupColumns.Add(New LookupColumn("SECTIONROLLTYPE", "//SectionTypeObject/SectionType/SectionRollTypeID"))
        Me.LookupColumns.Add(New LookupColumn("LINEARWEIGHTCALCTYPEWITHEACH", "//SectionTypeObject/SectionType/WeightCalcTypeID"))

    End Sub

    ''' <summary>
    ''' Each of the four user-field members always throws NotSupportedException with the current
    ''' method and this instance's ToString, and the attributes hide them from IntelliSense and
    ''' property grids.
    ''' </summary>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    <ComponentModel.Browsable(False)> _
    Public Overrides Function GetUserFields() As System.Xml.XmlDocument
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Function

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    <ComponentModel.Browsable(False)> _
    Public Overrides Sub UpdateUserFields(ByVal xmlDocument As System.Xml.XmlDocument)
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Sub

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    <ComponentModel.Browsable(False)> _
    Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Function

    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    <ComponentModel.Browsable(False)> _
    Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As XmlDocument)
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodInfo.GetCurrentMethod(), ToString))
    End Sub
End Class
End Namespace
