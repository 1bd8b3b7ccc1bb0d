' Defines the filters for a basic search on entity tax registrations: an address selection, a
' numeric id, nexus countries and the registration number text. Each property stores its criterion
' unchanged, and only non-null criteria are serialized. Unlike the other basic searches in this
' namespace, this class has no custom field list.
Namespace com.netsuite.webservices

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:common_2018_2.platform.webservices.netsuite.com")>  _
    Public Class EntityTaxRegistrationSearchBasic
        Inherits SearchRecordBasic

        Private addressField As SearchMultiSelectField

        Private idField As SearchLongField

        ''' <summary>
        ''' nexusCountry uses the enum variant of the multi-select criterion, which is a different
        ''' type from the plain multi-select used for address.
        ''' </summary>
        Private nexusCountryField As SearchEnumMultiSelectField

        Private taxRegistrationNumberField As SearchStringField

        Public Property address() As SearchMultiSelectField
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property

        ''' <summary>
        ''' id takes a long criterion rather than a multi-select one, so it is compared as a number.
        ''' </summary>
        Public Property id() As SearchLongField
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        Public Property nexusCountry() As SearchEnumMultiSelectField
            Get
                Return Me.nexusCountryField
            End Get
            Set
                Me.nexusCountryField = value
            End Set
        End Property

        Public Property taxRegistrationNumber() As SearchStringField
            Get
                Return Me.taxRegistrationNumberField
            End Get
            Set
                Me.taxRegistrationNumberField = value
            End Set
        End Property
    End Class
End Namespace
