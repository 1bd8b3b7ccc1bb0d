' Wraps an entity group search as an advanced search made of three parts: criteria to filter by, a
' row describing the result columns, and two string identifiers. The identifiers are sent as XML
' attributes rather than elements. The setters keep references as given, so later changes to the
' criteria or columns objects still show when the request is serialized.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class EntityGroupSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Typed as the same class used for a plain entity group search, so an existing
        ''' EntityGroupSearch instance can be assigned here as the criteria.
        ''' </summary>
        Private criteriaField As EntityGroupSearch

        Private columnsField As EntityGroupSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As EntityGroupSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As EntityGroupSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute on this element rather than a child, so a value of "42" gives
        ''' savedSearchId="42". When it is null, the attribute is left out.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set
                Me.savedSearchScriptIdField = value
            End Set
        End Property
    End Class
End Namespace
