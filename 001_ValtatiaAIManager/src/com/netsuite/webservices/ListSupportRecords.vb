' Maps support-list records and their child lists to and from XML through
' System.Xml.Serialization, with every type in the support lists namespace. Each record class
' inherits Record and keeps plain private fields behind get/set properties that store values
' without checks. An XmlSerializer walks these properties when writing and fills them when
' reading. Value-type members are paired with a Specified flag that decides whether they appear at
' all, while Nothing references are simply left out. The child-list classes pair an array with a
' replaceAll attribute that starts as True.
Namespace com.netsuite.webservices

	''' <summary>
	''' Solution record. Its members serialize as child elements, except internalId and externalId,
	''' which become attributes. To send status, displayOnline, isInactive, createdDate or
	''' lastModifiedDate, the caller must set both the value and its Specified flag. If only the
	''' value is set, the element is dropped from the outgoing XML and no error is raised.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class Solution
		Inherits Record

		''' <summary>
		''' Reference-type fields such as this one need no Specified partner. When the field is
		''' Nothing, no element is written. When the element is absent on reading, the field stays
		''' Nothing.
		''' </summary>
		Private customFormField As RecordRef

		Private solutionCodeField As String

		Private titleField As String

		Private messageField As String

		''' <summary>
		''' An enum field always holds some member, so it cannot signal "not given" by itself.
		''' statusFieldSpecified below carries that information.
		''' </summary>
		Private statusField As SolutionStatus

		''' <summary>
		''' The serializer writes status only when this flag is True, and sets it True when a status
		''' element is read. Without the flag, an unset status would look the same as the enum's
		''' first member.
		''' </summary>
		Private statusFieldSpecified As Boolean

		''' <summary>
		''' A Boolean defaults to False, which on its own cannot mean "not supplied".
		''' displayOnlineFieldSpecified makes that distinction.
		''' </summary>
		Private displayOnlineField As Boolean

		Private displayOnlineFieldSpecified As Boolean

		Private assignedField As RecordRef

		Private isInactiveField As Boolean

		Private isInactiveFieldSpecified As Boolean

		Private longDescriptionField As String

		Private topicsListField As SolutionTopicsList

		''' <summary>
		''' A Date cannot be Nothing, so an unset one holds #1/1/0001#. createdDateFieldSpecified
		''' separates that placeholder from a real date.
		''' </summary>
		Private createdDateField As Date

		Private createdDateFieldSpecified As Boolean

		Private lastModifiedDateField As Date

		Private lastModifiedDateFieldSpecified As Boolean

		Private solutionsListField As SolutionsList

		''' <summary>
		''' The setter stores the caller's array reference and does not copy it. Later changes to
		''' that array therefore show up in this record and in its next serialization.
		''' </summary>
		Private customFieldListField() As CustomFieldRef

		Private internalIdField As String

		Private externalIdField As String

		Public Property customForm() As RecordRef
			Get
				Return Me.customFormField
			End Get
			Set(ByVal value As RecordRef)
				Me.customFormField = value
			End Set
		End Property

		Public Property solutionCode() As String
			Get
				Return Me.solutionCodeField
			End Get
			Set(ByVal value As String)
				Me.solutionCodeField = value
			End Set
		End Property

		Public Property title() As String
			Get
				Return Me.titleField
			End Get
			Set(ByVal value As String)
				Me.titleField = value
			End Set
		End Property

		Public Property message() As String
			Get
				Return Me.messageField
			End Get
			Set(ByVal value As String)
				Me.messageField = value
			End Set
		End Property

		Public Property status() As SolutionStatus
			Get
				Return Me.statusField
			End Get
			Set(ByVal value As SolutionStatus)
				Me.statusField = value
			End Set
		End Property

		''' <summary>
		''' XmlIgnore keeps the flag itself out of the XML, and the serializer links it to status
		''' through the &lt;member&gt;Specified naming rule. For example, status set but
		''' statusSpecified left False writes no status element. After reading XML that contains
		''' status, statusSpecified is True.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property statusSpecified() As Boolean
			Get
				Return Me.statusFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.statusFieldSpecified = value
			End Set
		End Property

		Public Property displayOnline() As Boolean
			Get
				Return Me.displayOnlineField
			End Get
			Set(ByVal value As Boolean)
				Me.displayOnlineField = value
			End Set
		End Property

		''' <summary>
		''' Same rule for displayOnline. Setting displayOnline = False reaches the XML only when
		''' this flag is True; otherwise the element is omitted.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property displayOnlineSpecified() As Boolean
			Get
				Return Me.displayOnlineFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.displayOnlineFieldSpecified = value
			End Set
		End Property

		Public Property assigned() As RecordRef
			Get
				Return Me.assignedField
			End Get
			Set(ByVal value As RecordRef)
				Me.assignedField = value
			End Set
		End Property

		Public Property isInactive() As Boolean
			Get
				Return Me.isInactiveField
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveField = value
			End Set
		End Property

		''' <summary>
		''' Same rule for isInactive. Reactivating a record by sending False needs this flag set to
		''' True, or nothing is written.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property isInactiveSpecified() As Boolean
			Get
				Return Me.isInactiveFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveFieldSpecified = value
			End Set
		End Property

		Public Property longDescription() As String
			Get
				Return Me.longDescriptionField
			End Get
			Set(ByVal value As String)
				Me.longDescriptionField = value
			End Set
		End Property

		Public Property topicsList() As SolutionTopicsList
			Get
				Return Me.topicsListField
			End Get
			Set(ByVal value As SolutionTopicsList)
				Me.topicsListField = value
			End Set
		End Property

		Public Property createdDate() As Date
			Get
				Return Me.createdDateField
			End Get
			Set(ByVal value As Date)
				Me.createdDateField = value
			End Set
		End Property

		''' <summary>
		''' The serializer writes createdDate only when this flag is True. After reading, False
		''' means the date was absent and createdDate holds the default value.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property createdDateSpecified() As Boolean
			Get
				Return Me.createdDateFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.createdDateFieldSpecified = value
			End Set
		End Property

		Public Property lastModifiedDate() As Date
			Get
				Return Me.lastModifiedDateField
			End Get
			Set(ByVal value As Date)
				Me.lastModifiedDateField = value
			End Set
		End Property

		''' <summary>
		''' Same rule for lastModifiedDate. Check this flag before trusting the date read back.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property lastModifiedDateSpecified() As Boolean
			Get
				Return Me.lastModifiedDateFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.lastModifiedDateFieldSpecified = value
			End Set
		End Property

		Public Property solutionsList() As SolutionsList
			Get
				Return Me.solutionsListField
			End Get
			Set(ByVal value As SolutionsList)
				Me.solutionsListField = value
			End Set
		End Property

		''' <summary>
		''' Written as a customFieldList wrapper element that holds one customField element per
		''' entry. The entries use the core platform namespace, not the support namespace of the
		''' record. A Nothing array leaves out the whole wrapper.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute("customField", [Namespace]:="urn:core_2018_2.platform.webservices.netsuite.com", IsNullable:=false)>  _
		Public Property customFieldList() As CustomFieldRef()
			Get
				Return Me.customFieldListField
			End Get
			Set(ByVal value() As CustomFieldRef)
				Me.customFieldListField = value
			End Set
		End Property

		''' <summary>
		''' Serialized as an attribute on the record element rather than as a child element. A
		''' Nothing value writes no attribute.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property internalId() As String
			Get
				Return Me.internalIdField
			End Get
			Set(ByVal value As String)
				Me.internalIdField = value
			End Set
		End Property

		''' <summary>
		''' Also an attribute. When it is Nothing, only internalId, if set, identifies the record in
		''' the XML.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property externalId() As String
			Get
				Return Me.externalIdField
			End Get
			Set(ByVal value As String)
				Me.externalIdField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Holds the topic list attached to a Solution. It is an array of SolutionTopics plus a
	''' replaceAll attribute.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SolutionTopicsList

		Private topicsField() As SolutionTopics

		Private replaceAllField As Boolean = True

		''' <summary>
		''' XmlElement without a wrapper means each array entry becomes its own "topics" element
		''' directly inside the list element. A Nothing or empty array writes no entries.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("topics")>  _
		Public Property topics() As SolutionTopics()
			Get
				Return Me.topicsField
			End Get
			Set(ByVal value() As SolutionTopics)
				Me.topicsField = value
			End Set
		End Property

		''' <summary>
		''' DefaultValue(true) tells the serializer to skip the attribute while its value still
		''' equals True, so only replaceAll="false" ever appears in the output. When reading XML
		''' that lacks the attribute, the field keeps its initializer value of True, not False.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(),  _
		System.ComponentModel.DefaultValueAttribute(true)>  _
		Public Property replaceAll() As Boolean
			Get
				Return Me.replaceAllField
			End Get
			Set(ByVal value As Boolean)
				Me.replaceAllField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' One entry of SolutionTopicsList, holding a single topic reference. When the reference is
	''' Nothing, the entry is written as an empty element.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SolutionTopics

		Private topicField As RecordRef

		Public Property topic() As RecordRef
			Get
				Return Me.topicField
			End Get
			Set(ByVal value As RecordRef)
				Me.topicField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Holds the related-solutions list of a Solution. It uses the same shape as
	''' SolutionTopicsList: an unwrapped "solutions" element per array entry and a replaceAll
	''' attribute that defaults to True.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SolutionsList

		Private solutionsField() As Solutions

		''' <summary>
		''' Starts True, and that default is never written out. Set it to False to have
		''' replaceAll="false" written on the list element.
		''' </summary>
		Private replaceAllField As Boolean = True

		<System.Xml.Serialization.XmlElementAttribute("solutions")>  _
		Public Property solutions() As Solutions()
			Get
				Return Me.solutionsField
			End Get
			Set(ByVal value() As Solutions)
				Me.solutionsField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute(),  _
		System.ComponentModel.DefaultValueAttribute(true)>  _
		Public Property replaceAll() As Boolean
			Get
				Return Me.replaceAllField
			End Get
			Set(ByVal value As Boolean)
				Me.replaceAllField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' One related-solution entry, pairing a solution reference with a message string. Each member
	''' is omitted independently when it is Nothing.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class Solutions

		Private solutionField As RecordRef

		Private messageField As String

		Public Property solution() As RecordRef
			Get
				Return Me.solutionField
			End Get
			Set(ByVal value As RecordRef)
				Me.solutionField = value
			End Set
		End Property

		Public Property message() As String
			Get
				Return Me.messageField
			End Get
			Set(ByVal value As String)
				Me.messageField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Record for a case priority. It has the same members as SupportCaseIssue, SupportCaseOrigin
	''' and SupportCaseType. Because XmlType sets no type name, each class's XML type name is its
	''' own class name.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCasePriority
		Inherits Record

		Private nameField As String

		''' <summary>
		''' Reference-type field, so it is left out when Nothing and needs no Specified flag. The
		''' class performs no check on it.
		''' </summary>
		Private insertBeforeField As RecordRef

		Private descriptionField As String

		''' <summary>
		''' A Boolean, and therefore written only when isInactiveFieldSpecified is True. For
		''' example, isInactive = True with the flag left False sends nothing.
		''' </summary>
		Private isInactiveField As Boolean

		Private isInactiveFieldSpecified As Boolean

		Private internalIdField As String

		Private externalIdField As String

		Public Property name() As String
			Get
				Return Me.nameField
			End Get
			Set(ByVal value As String)
				Me.nameField = value
			End Set
		End Property

		Public Property insertBefore() As RecordRef
			Get
				Return Me.insertBeforeField
			End Get
			Set(ByVal value As RecordRef)
				Me.insertBeforeField = value
			End Set
		End Property

		Public Property description() As String
			Get
				Return Me.descriptionField
			End Get
			Set(ByVal value As String)
				Me.descriptionField = value
			End Set
		End Property

		Public Property isInactive() As Boolean
			Get
				Return Me.isInactiveField
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveField = value
			End Set
		End Property

		''' <summary>
		''' The flag is excluded from the XML and only controls whether isInactive is written. It is
		''' set True when isInactive is read.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property isInactiveSpecified() As Boolean
			Get
				Return Me.isInactiveFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveFieldSpecified = value
			End Set
		End Property

		''' <summary>
		''' internalId and externalId serialize as attributes of the record element. A Nothing
		''' string omits the attribute.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property internalId() As String
			Get
				Return Me.internalIdField
			End Get
			Set(ByVal value As String)
				Me.internalIdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property externalId() As String
			Get
				Return Me.externalIdField
			End Get
			Set(ByVal value As String)
				Me.externalIdField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Record for a case issue. It follows the same pattern as SupportCasePriority: strings and
	''' references are dropped when Nothing, and isInactive is gated by its Specified flag.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseIssue
		Inherits Record

		Private nameField As String

		Private insertBeforeField As RecordRef

		Private descriptionField As String

		Private isInactiveField As Boolean

		Private isInactiveFieldSpecified As Boolean

		Private internalIdField As String

		Private externalIdField As String

		Public Property name() As String
			Get
				Return Me.nameField
			End Get
			Set(ByVal value As String)
				Me.nameField = value
			End Set
		End Property

		Public Property insertBefore() As RecordRef
			Get
				Return Me.insertBeforeField
			End Get
			Set(ByVal value As RecordRef)
				Me.insertBeforeField = value
			End Set
		End Property

		Public Property description() As String
			Get
				Return Me.descriptionField
			End Get
			Set(ByVal value As String)
				Me.descriptionField = value
			End Set
		End Property

		Public Property isInactive() As Boolean
			Get
				Return Me.isInactiveField
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveField = value
			End Set
		End Property

		''' <summary>
		''' Must be True for isInactive to be written, whatever value isInactive holds.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property isInactiveSpecified() As Boolean
			Get
				Return Me.isInactiveFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveFieldSpecified = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property internalId() As String
			Get
				Return Me.internalIdField
			End Get
			Set(ByVal value As String)
				Me.internalIdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property externalId() As String
			Get
				Return Me.externalIdField
			End Get
			Set(ByVal value As String)
				Me.externalIdField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Record for a case origin, with the same members and serialization rules as
	''' SupportCasePriority.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseOrigin
		Inherits Record

		Private nameField As String

		Private insertBeforeField As RecordRef

		Private descriptionField As String

		Private isInactiveField As Boolean

		Private isInactiveFieldSpecified As Boolean

		Private internalIdField As String

		Private externalIdField As String

		Public Property name() As String
			Get
				Return Me.nameField
			End Get
			Set(ByVal value As String)
				Me.nameField = value
			End Set
		End Property

		Public Property insertBefore() As RecordRef
			Get
				Return Me.insertBeforeField
			End Get
			Set(ByVal value As RecordRef)
				Me.insertBeforeField = value
			End Set
		End Property

		Public Property description() As String
			Get
				Return Me.descriptionField
			End Get
			Set(ByVal value As String)
				Me.descriptionField = value
			End Set
		End Property

		Public Property isInactive() As Boolean
			Get
				Return Me.isInactiveField
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveField = value
			End Set
		End Property

		''' <summary>
		''' Gates isInactive the same way as in the other list records.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property isInactiveSpecified() As Boolean
			Get
				Return Me.isInactiveFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveFieldSpecified = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property internalId() As String
			Get
				Return Me.internalIdField
			End Get
			Set(ByVal value As String)
				Me.internalIdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property externalId() As String
			Get
				Return Me.externalIdField
			End Get
			Set(ByVal value As String)
				Me.externalIdField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Record for a case type, with the same members and serialization rules as
	''' SupportCasePriority.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseType
		Inherits Record

		Private nameField As String

		Private insertBeforeField As RecordRef

		Private descriptionField As String

		Private isInactiveField As Boolean

		Private isInactiveFieldSpecified As Boolean

		Private internalIdField As String

		Private externalIdField As String

		Public Property name() As String
			Get
				Return Me.nameField
			End Get
			Set(ByVal value As String)
				Me.nameField = value
			End Set
		End Property

		Public Property insertBefore() As RecordRef
			Get
				Return Me.insertBeforeField
			End Get
			Set(ByVal value As RecordRef)
				Me.insertBeforeField = value
			End Set
		End Property

		Public Property description() As String
			Get
				Return Me.descriptionField
			End Get
			Set(ByVal value As String)
				Me.descriptionField = value
			End Set
		End Property

		Public Property isInactive() As Boolean
			Get
				Return Me.isInactiveField
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveField = value
			End Set
		End Property

		''' <summary>
		''' isInactive is written only when this is True.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property isInactiveSpecified() As Boolean
			Get
				Return Me.isInactiveFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveFieldSpecified = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property internalId() As String
			Get
				Return Me.internalIdField
			End Get
			Set(ByVal value As String)
				Me.internalIdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property externalId() As String
			Get
				Return Me.externalIdField
			End Get
			Set(ByVal value As String)
				Me.externalIdField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Record for a case status. It adds stage, caseOnHold and autoCloseCase to the common
	''' list-record members. Together with isInactive, these are four value-type members, each with
	''' its own Specified flag. The flags are independent, so setting one never sets another.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseStatus
		Inherits Record

		Private nameField As String

		Private insertBeforeField As RecordRef

		''' <summary>
		''' Holds a SupportCaseStatusStage value. Like any enum it cannot be empty, so
		''' stageFieldSpecified records whether it was given.
		''' </summary>
		Private stageField As SupportCaseStatusStage

		Private stageFieldSpecified As Boolean

		''' <summary>
		''' caseOnHold and autoCloseCase are separate Booleans. No code here ties them together or
		''' checks them against stage.
		''' </summary>
		Private caseOnHoldField As Boolean

		Private caseOnHoldFieldSpecified As Boolean

		Private autoCloseCaseField As Boolean

		Private autoCloseCaseFieldSpecified As Boolean

		Private descriptionField As String

		Private isInactiveField As Boolean

		Private isInactiveFieldSpecified As Boolean

		Private internalIdField As String

		Private externalIdField As String

		Public Property name() As String
			Get
				Return Me.nameField
			End Get
			Set(ByVal value As String)
				Me.nameField = value
			End Set
		End Property

		Public Property insertBefore() As RecordRef
			Get
				Return Me.insertBeforeField
			End Get
			Set(ByVal value As RecordRef)
				Me.insertBeforeField = value
			End Set
		End Property

		Public Property stage() As SupportCaseStatusStage
			Get
				Return Me.stageField
			End Get
			Set(ByVal value As SupportCaseStatusStage)
				Me.stageField = value
			End Set
		End Property

		''' <summary>
		''' Must be True for stage to be written. On reading, it shows whether the stage element was
		''' present.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property stageSpecified() As Boolean
			Get
				Return Me.stageFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.stageFieldSpecified = value
			End Set
		End Property

		Public Property caseOnHold() As Boolean
			Get
				Return Me.caseOnHoldField
			End Get
			Set(ByVal value As Boolean)
				Me.caseOnHoldField = value
			End Set
		End Property

		''' <summary>
		''' caseOnHold = False is sent only if this flag is True. Otherwise the element is omitted
		''' and the False is lost.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property caseOnHoldSpecified() As Boolean
			Get
				Return Me.caseOnHoldFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.caseOnHoldFieldSpecified = value
			End Set
		End Property

		Public Property autoCloseCase() As Boolean
			Get
				Return Me.autoCloseCaseField
			End Get
			Set(ByVal value As Boolean)
				Me.autoCloseCaseField = value
			End Set
		End Property

		''' <summary>
		''' Same rule for autoCloseCase. Both the value and this flag must be set for it to be sent.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property autoCloseCaseSpecified() As Boolean
			Get
				Return Me.autoCloseCaseFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.autoCloseCaseFieldSpecified = value
			End Set
		End Property

		Public Property description() As String
			Get
				Return Me.descriptionField
			End Get
			Set(ByVal value As String)
				Me.descriptionField = value
			End Set
		End Property

		Public Property isInactive() As Boolean
			Get
				Return Me.isInactiveField
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveField = value
			End Set
		End Property

		''' <summary>
		''' Controls isInactive exactly as in the simpler list records.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property isInactiveSpecified() As Boolean
			Get
				Return Me.isInactiveFieldSpecified
			End Get
			Set(ByVal value As Boolean)
				Me.isInactiveFieldSpecified = value
			End Set
		End Property

		''' <summary>
		''' Attribute, omitted when Nothing.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property internalId() As String
			Get
				Return Me.internalIdField
			End Get
			Set(ByVal value As String)
				Me.internalIdField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property externalId() As String
			Get
				Return Me.externalIdField
			End Get
			Set(ByVal value As String)
				Me.externalIdField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Holds an escalation-contact list. Each SupportCaseEscalateTo in the array becomes an
	''' unwrapped "escalateTo" element, and replaceAll follows the default-True,
	''' written-only-when-False rule.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseEscalateToList

		Private escalateToField() As SupportCaseEscalateTo

		''' <summary>
		''' The initializer makes True both the starting value and the value assumed when the
		''' attribute is missing on reading.
		''' </summary>
		Private replaceAllField As Boolean = True

		<System.Xml.Serialization.XmlElementAttribute("escalateTo")>  _
		Public Property escalateTo() As SupportCaseEscalateTo()
			Get
				Return Me.escalateToField
			End Get
			Set(ByVal value() As SupportCaseEscalateTo)
				Me.escalateToField = value
			End Set
		End Property

		<System.Xml.Serialization.XmlAttributeAttribute(),  _
		System.ComponentModel.DefaultValueAttribute(true)>  _
		Public Property replaceAll() As Boolean
			Get
				Return Me.replaceAllField
			End Get
			Set(ByVal value As Boolean)
				Me.replaceAllField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' One escalation contact: an escalatee reference plus email and phone strings. The class
	''' stores these strings as given, with no format check.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseEscalateTo

		''' <summary>
		''' When Nothing, no escalatee element is written, and the entry may then carry only the
		''' email and phone strings.
		''' </summary>
		Private escalateeField As RecordRef

		Private emailField As String

		Private phoneField As String

		Public Property escalatee() As RecordRef
			Get
				Return Me.escalateeField
			End Get
			Set(ByVal value As RecordRef)
				Me.escalateeField = value
			End Set
		End Property

		Public Property email() As String
			Get
				Return Me.emailField
			End Get
			Set(ByVal value As String)
				Me.emailField = value
			End Set
		End Property

		Public Property phone() As String
			Get
				Return Me.phoneField
			End Get
			Set(ByVal value As String)
				Me.phoneField = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Holds a case time-item list. Each TimeItem becomes a "timeItem" element directly inside the
	''' list element.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3062.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:support_2018_2.lists.webservices.netsuite.com")>  _
	Public Class SupportCaseTimeItemList

		''' <summary>
		''' The array is held by reference. A Nothing array writes no timeItem elements, and neither
		''' does an empty one.
		''' </summary>
		Private timeItemField() As TimeItem

		Private replaceAllField As Boolean = True

		<System.Xml.Serialization.XmlElementAttribute("timeItem")>  _
		Public Property timeItem() As TimeItem()
			Get
				Return Me.timeItemField
			End Get
			Set(ByVal value() As TimeItem)
				Me.timeItemField = value
			End Set
		End Property

		''' <summary>
		''' Same replaceAll handling as the other lists: the attribute is omitted while True, and it
		''' is read back as True when absent.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(),  _
		System.ComponentModel.DefaultValueAttribute(true)>  _
		Public Property replaceAll() As Boolean
			Get
				Return Me.replaceAllField
			End Get
			Set(ByVal value As Boolean)
				Me.replaceAllField = value
			End Set
		End Property
	End Class
End Namespace
