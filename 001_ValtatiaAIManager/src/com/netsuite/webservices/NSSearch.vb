' Holds the data for SOAP search requests, which XmlSerializer writes and reads. Three
' custom-field criteria (long, string and boolean) extend SearchCustomField, and two file-search
' records extend SearchRecord. The properties hold no logic: each one only gets or sets its
' backing field. Each value-typed member is paired with an XmlIgnore'd Specified flag, and the
' serializer writes the member only when that flag is True, so callers must set both the value and
' the flag. FileSearchAdvanced holds a FileSearch as its criteria, and FileSearch groups a basic
' file filter with a customer join and an employee join.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>
    Public Class SearchLongCustomField
        Inherits [SearchCustomField]

        ''' <summary>
        ''' A Long defaults to 0, so an unset value looks the same as a real 0 unless the matching
        ''' Specified flag is checked.
        ''' </summary>
        Private searchValueField As Long

        Private searchValueFieldSpecified As Boolean

        Private searchValue2Field As Long

        Private searchValue2FieldSpecified As Boolean

        ''' <summary>
        ''' Holds an enum value; because it is a value type, its presence in the XML is controlled
        ''' by operatorSpecified rather than by Nothing.
        ''' </summary>
        Private operatorField As SearchLongFieldOperator

        Private operatorFieldSpecified As Boolean

        Public Property searchValue() As Long
            Get
                Return Me.searchValueField
            End Get
            Set(ByVal value As Long)
                Me.searchValueField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer treats a public Boolean named after a member plus "Specified" as that
        ''' member's switch. When it is False, searchValue is left out of the XML, and
        ''' deserialization sets it to True only if the element was present. XmlIgnore stops the
        ''' flag itself from being written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property searchValueSpecified() As Boolean
            Get
                Return Me.searchValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.searchValueFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' This second Long is serialized independently of searchValue and is sent only when
        ''' searchValue2Specified is True, whatever the operator is.
        ''' </summary>
        Public Property searchValue2() As Long
            Get
                Return Me.searchValue2Field
            End Get
            Set(ByVal value As Long)
                Me.searchValue2Field = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property searchValue2Specified() As Boolean
            Get
                Return Me.searchValue2FieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.searchValue2FieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The operator is written as an XML attribute on the custom-field element rather than as a
        ''' child element, and it is omitted unless operatorSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property [operator]() As SearchLongFieldOperator
            Get
                Return Me.operatorField
            End Get
            Set(ByVal value As SearchLongFieldOperator)
                Me.operatorField = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning operator alone sends nothing; this flag must also be set to True before the
        ''' attribute appears in the request.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property operatorSpecified() As Boolean
            Get
                Return Me.operatorFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.operatorFieldSpecified = value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>
    Public Class SearchStringCustomField
        Inherits [SearchCustomField]

        ''' <summary>
        ''' As a reference type, the string needs no Specified flag, because a value of Nothing is
        ''' simply not written.
        ''' </summary>
        Private searchValueField As String

        Private operatorField As SearchStringFieldOperator

        Private operatorFieldSpecified As Boolean

        Public Property searchValue() As String
            Get
                Return Me.searchValueField
            End Get
            Set(ByVal value As String)
                Me.searchValueField = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike searchValue, this is an enum, so it still depends on operatorSpecified to be
        ''' sent.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property [operator]() As SearchStringFieldOperator
            Get
                Return Me.operatorField
            End Get
            Set(ByVal value As SearchStringFieldOperator)
                Me.operatorField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property operatorSpecified() As Boolean
            Get
                Return Me.operatorFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.operatorFieldSpecified = value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com")>
    Public Class SearchBooleanCustomField
        Inherits [SearchCustomField]

        ''' <summary>
        ''' A Boolean defaults to False, so searchValueSpecified must be set to True before either
        ''' True or False is sent. Otherwise, a search for False could not be told apart from no
        ''' value at all.
        ''' </summary>
        Private searchValueField As Boolean

        Private searchValueFieldSpecified As Boolean

        Public Property searchValue() As Boolean
            Get
                Return Me.searchValueField
            End Get
            Set(ByVal value As Boolean)
                Me.searchValueField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property searchValueSpecified() As Boolean
            Get
                Return Me.searchValueFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.searchValueFieldSpecified = value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:filecabinet_2018_2.documents.webservices.netsuite.com")>
    Public Class FileSearchAdvanced
        Inherits [SearchRecord]

        ''' <summary>
        ''' The filter conditions, given as a FileSearch and serialized as a nested child element;
        ''' if left as Nothing, no criteria element is written.
        ''' </summary>
        Private criteriaField As FileSearch

        ''' <summary>
        ''' Describes the result columns as a FileSearchRow; if left as Nothing, the element is
        ''' omitted.
        ''' </summary>
        Private columnsField As FileSearchRow

        Private savedSearchIdField As String

        Private savedSearchScriptIdField As String

        Public Property criteria() As FileSearch
            Get
                Return Me.criteriaField
            End Get
            Set(ByVal value As FileSearch)
                Me.criteriaField = value
            End Set
        End Property

        Public Property columns() As FileSearchRow
            Get
                Return Me.columnsField
            End Get
            Set(ByVal value As FileSearchRow)
                Me.columnsField = value
            End Set
        End Property

        ''' <summary>
        ''' savedSearchId and savedSearchScriptId are both string attributes on the
        ''' FileSearchAdvanced element, and each one is written only when it is not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchId() As String
            Get
                Return Me.savedSearchIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property savedSearchScriptId() As String
            Get
                Return Me.savedSearchScriptIdField
            End Get
            Set(ByVal value As String)
                Me.savedSearchScriptIdField = value
            End Set
        End Property

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:filecabinet_2018_2.documents.webservices.netsuite.com")>
    Public Class FileSearch
        Inherits [SearchRecord]

        ''' <summary>
        ''' Filters on the file record itself, as opposed to the joined records below.
        ''' </summary>
        Private basicField As FileSearchBasic

        ''' <summary>
        ''' Join criteria typed as CustomerSearchBasic and serialized as a shopperJoin child
        ''' element; if left as Nothing, the join is not sent.
        ''' </summary>
        Private shopperJoinField As CustomerSearchBasic

        ''' <summary>
        ''' Join criteria typed as EmployeeSearchBasic. Like the other properties here, it is sent
        ''' only when it is set, so any mix of basic and join filters can be combined.
        ''' </summary>
        Private userJoinField As EmployeeSearchBasic

        Public Property basic() As FileSearchBasic
            Get
                Return Me.basicField
            End Get
            Set(ByVal value As FileSearchBasic)
                Me.basicField = value
            End Set
        End Property

        Public Property shopperJoin() As CustomerSearchBasic
            Get
                Return Me.shopperJoinField
            End Get
            Set(ByVal value As CustomerSearchBasic)
                Me.shopperJoinField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set(ByVal value As EmployeeSearchBasic)
                Me.userJoinField = value
            End Set
        End Property
    End Class
End Namespace
