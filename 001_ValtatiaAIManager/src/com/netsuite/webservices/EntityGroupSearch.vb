' Holds the criteria of an entity group search for XML serialization: basic criteria on the group
' itself, join criteria on its members and on a user, and any custom search joins. Each property
' only stores and returns the reference it was given, with no checks. Callers fill whichever parts
' apply, and the serializer leaves out the ones still null.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:relationships_2018_2.lists.webservices.netsuite.com")>  _
    Public Class EntityGroupSearch
        Inherits SearchRecord

        ''' <summary>
        ''' Like the other backing fields, this keeps the caller's object by reference, so changes
        ''' made to it after assignment still appear when the search is serialized.
        ''' </summary>
        Private basicField As EntityGroupSearchBasic

        Private groupMemberJoinField As EntitySearchBasic

        Private userJoinField As EmployeeSearchBasic

        Private customSearchJoinField() As CustomSearchJoin

        Public Property basic() As EntityGroupSearchBasic
            Get
                Return Me.basicField
            End Get
            Set
                Me.basicField = value
            End Set
        End Property

        Public Property groupMemberJoin() As EntitySearchBasic
            Get
                Return Me.groupMemberJoinField
            End Get
            Set
                Me.groupMemberJoinField = value
            End Set
        End Property

        Public Property userJoin() As EmployeeSearchBasic
            Get
                Return Me.userJoinField
            End Get
            Set
                Me.userJoinField = value
            End Set
        End Property

        ''' <summary>
        ''' There is no wrapper element, so each array entry becomes its own customSearchJoin
        ''' element directly under this search. For example, two joins give two sibling elements,
        ''' and a null array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("customSearchJoin")> _
        Public Property customSearchJoin() As CustomSearchJoin()
            Get
                Return Me.customSearchJoinField
            End Get
            Set
                Me.customSearchJoinField = value
            End Set
        End Property
    End Class
End Namespace
