' Pairs vendor search criteria with a vendor result row to define an advanced vendor search. It
' can also name a saved search by id or by script id. Criteria and columns are serialized as child
' elements and the two identifiers as attributes. Any property left null is omitted.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class VendorSearchAdvanced
        Inherits SearchRecord

        ''' <summary>
        ''' Holds the VendorSearch by reference, so filling it in after assignment still affects
        ''' what is serialized.
        ''' </summary>
        Private criteriaField As VendorSearch

        Private columnsField As VendorSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As VendorSearch
            Get
                Return Me.criteriaField
            End Get
            Set
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As VendorSearchRow
            Get
                Return Me.columnsField
            End Get
            Set
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' A null value leaves this attribute off, while a value such as "12" appears as
        ''' savedSearchId="12".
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
