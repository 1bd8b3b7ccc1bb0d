' Provides typed access to a single customer table held in an ADO.NET DataSet. A row class exposes
' each column as a typed property, an event-argument class carries a row and its change action,
' and the DataSet subclass owns one Customer table. The dataset keeps that table in a field and
' re-binds it through InitVars when it is built, cloned, deserialized or reloaded from XML, and
' when a table or relation is removed. Nullable columns pair a property with IsXxxNull and
' SetXxxNull helpers, so callers should test for DBNull before reading.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.ComponentModel


Partial Friend NotInheritable Class clsDbSMCustomer

#Region " Generated Code "
	
	Partial Friend Class clsDrSMCustomer
		Inherits DataRow

		''' <summary>
		''' CustomerID has no null test or wrapping, so reading it while the cell holds DBNull
		''' surfaces the underlying cast error directly.
		''' </summary>
		Public Property CustomerID() As Integer
			Get
				Return CType(Me(Me.m_dtCustomer.CustomerIDColumn),Integer)
			End Get
			Set
				Me(Me.m_dtCustomer.CustomerIDColumn) = value
			End Set
		End Property

		Public Property Name() As String
			Get
				Return CType(Me(Me.m_dtCustomer.NameColumn),String)
			End Get
			Set
				Me(Me.m_dtCustomer.NameColumn) = value
			End Set
		End Property

		''' <summary>
		''' Nullable columns share one pattern. The getter casts the stored object, and when the
		''' cell holds DBNull the failed cast is rethrown as StrongTypingException; call
		''' IsCustomerTypeIDNull first to avoid it. The setter takes only an Integer, so clearing
		''' the column needs SetCustomerTypeIDNull.
		''' </summary>
		Public Property CustomerTypeID() As Integer
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.CustomerTypeIDColumn),Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'CustomerTypeID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.CustomerTypeIDColumn) = value
			End Set
		End Property

		''' <summary>
		''' Uses DataRow.IsNull with the column object held by m_dtCustomer. Every property here
		''' indexes through those same column objects, so the row must belong to that table.
		''' </summary>
		Public Function IsCustomerTypeIDNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.CustomerTypeIDColumn)
		End Function

		''' <summary>
		''' Stores DBNull rather than Nothing, which is how a database NULL is held in a DataRow.
		''' Later reads of CustomerTypeID throw until a value is set again.
		''' </summary>
		Public Sub SetCustomerTypeIDNull()
			Me(Me.m_dtCustomer.CustomerTypeIDColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property UpdatedOn() As Date
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.UpdatedOnColumn),Date)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'UpdatedOn' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.UpdatedOnColumn) = value
			End Set
		End Property

		Public Function IsUpdatedOnNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.UpdatedOnColumn)
		End Function

		Public Sub SetUpdatedOnNull()
			Me(Me.m_dtCustomer.UpdatedOnColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property UpdatedBy() As String
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.UpdatedByColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'UpdatedBy' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.UpdatedByColumn) = value
			End Set
		End Property

		Public Function IsUpdatedByNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.UpdatedByColumn)
		End Function

		Public Sub SetUpdatedByNull()
			Me(Me.m_dtCustomer.UpdatedByColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property CreatedOn() As Date
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.CreatedOnColumn),Date)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'CreatedOn' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.CreatedOnColumn) = value
			End Set
		End Property

		Public Function IsCreatedOnNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.CreatedOnColumn)
		End Function

		Public Sub SetCreatedOnNull()
			Me(Me.m_dtCustomer.CreatedOnColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property CreatedBy() As String
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.CreatedByColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'CreatedBy' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.CreatedByColumn) = value
			End Set
		End Property

		Public Function IsCreatedByNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.CreatedByColumn)
		End Function

		Public Sub SetCreatedByNull()
			Me(Me.m_dtCustomer.CreatedByColumn) = Global.System.Convert.DBNull
		End Sub

		''' <summary>
		''' Version, like CustomerID, Name and CurrencyID, has no Is/Set null helpers, so these
		''' typed members give no way to test for or store DBNull.
		''' </summary>
		Public Property Version() As Integer
			Get
				Return CType(Me(Me.m_dtCustomer.VersionColumn),Integer)
			End Get
			Set
				Me(Me.m_dtCustomer.VersionColumn) = value
			End Set
		End Property

		''' <summary>
		''' The property type is Byte, so assigned values must be 0 through 255. Under Option Strict
		''' Off, passing an Integer such as 300 fails with an overflow at conversion, before the row
		''' is touched.
		''' </summary>
		Public Property System() As Byte
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.SystemColumn),Byte)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'System' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.SystemColumn) = value
			End Set
		End Property

		Public Function IsSystemNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.SystemColumn)
		End Function

		Public Sub SetSystemNull()
			Me(Me.m_dtCustomer.SystemColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property ExternalReference() As String
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.ExternalReferenceColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'ExternalReference' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.ExternalReferenceColumn) = value
			End Set
		End Property

		Public Function IsExternalReferenceNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.ExternalReferenceColumn)
		End Function

		Public Sub SetExternalReferenceNull()
			Me(Me.m_dtCustomer.ExternalReferenceColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property CurrencyID() As Integer
			Get
				Return CType(Me(Me.m_dtCustomer.CurrencyIDColumn),Integer)
			End Get
			Set
				Me(Me.m_dtCustomer.CurrencyIDColumn) = value
			End Set
		End Property

		Public Property TaxCodeID() As Integer
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.TaxCodeIDColumn),Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'TaxCodeID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.TaxCodeIDColumn) = value
			End Set
		End Property

		Public Function IsTaxCodeIDNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.TaxCodeIDColumn)
		End Function

		Public Sub SetTaxCodeIDNull()
			Me(Me.m_dtCustomer.TaxCodeIDColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property PaymentTermsID() As Integer
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.PaymentTermsIDColumn),Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'PaymentTermsID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.PaymentTermsIDColumn) = value
			End Set
		End Property

		Public Function IsPaymentTermsIDNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.PaymentTermsIDColumn)
		End Function

		Public Sub SetPaymentTermsIDNull()
			Me(Me.m_dtCustomer.PaymentTermsIDColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property EDIFileFormat() As Integer
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.EDIFileFormatColumn),Integer)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'EDIFileFormat' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.EDIFileFormatColumn) = value
			End Set
		End Property

		Public Function IsEDIFileFormatNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.EDIFileFormatColumn)
		End Function

		Public Sub SetEDIFileFormatNull()
			Me(Me.m_dtCustomer.EDIFileFormatColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property EDIReference() As String
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.EDIReferenceColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'EDIReference' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.EDIReferenceColumn) = value
			End Set
		End Property

		Public Function IsEDIReferenceNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.EDIReferenceColumn)
		End Function

		Public Sub SetEDIReferenceNull()
			Me(Me.m_dtCustomer.EDIReferenceColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property EDIEMail() As String
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.EDIEMailColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'EDIEMail' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.EDIEMailColumn) = value
			End Set
		End Property

		Public Function IsEDIEMailNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.EDIEMailColumn)
		End Function

		Public Sub SetEDIEMailNull()
			Me(Me.m_dtCustomer.EDIEMailColumn) = Global.System.Convert.DBNull
		End Sub

		Public Property EDISubjectHeaderSuffix() As String
			Get
				Try 
				Return CType(Me(Me.m_dtCustomer.EDISubjectHeaderSuffixColumn),String)
				Catch e As InvalidCastException
					Throw New StrongTypingException("The value for column 'EDISubjectHeaderSuffix' in table 'dtDataTable' is DBN" & _
						"ull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtCustomer.EDISubjectHeaderSuffixColumn) = value
			End Set
		End Property

		Public Function IsEDISubjectHeaderSuffixNull() As Boolean
			Return Me.IsNull(Me.m_dtCustomer.EDISubjectHeaderSuffixColumn)
		End Function

		Public Sub SetEDISubjectHeaderSuffixNull()
			Me(Me.m_dtCustomer.EDISubjectHeaderSuffixColumn) = Global.System.Convert.DBNull
		End Sub
	End Class

	''' <summary>
	''' Carries a row and the DataRowAction that happened to it. Both are set once in the
	''' constructor and exposed read-only, so handlers see a fixed record of which row changed and
	''' how.
	''' </summary>
	Friend Class clsDtSMCustomerRowChangeEventArgs
		Inherits EventArgs

		Private eventRow As clsDrSMCustomer
		Private eventAction As DataRowAction

		Public Sub New(ByVal row As clsDrSMCustomer, ByVal action As DataRowAction)
			MyBase.New()
			eventRow = row
			eventAction = action
		End Sub

		Public ReadOnly Property Row() As clsDrSMCustomer
			Get
				Return eventRow
			End Get
		End Property

		Public ReadOnly Property Action() As DataRowAction
			Get
				Return eventAction
			End Get
		End Property
	End Class

#End Region

End Class

''' <summary>
''' Represent a strongly typed in-memory cache of data.
''' </summary>
Friend Class clsDsSMCustomer
    Inherits DataSet
	
	''' <summary>
	''' Cached reference to the Customer table in Tables. Every path that can replace or remove that
	''' table calls InitVars to refresh it; otherwise Customer would return a stale table.
	''' </summary>
	Private dtCustomer As clsDbSMCustomer.clsDtSMCustomer
	
	''' <summary>
	''' Backing field for the overridden SchemaSerializationMode. It starts as IncludeSchema, and
	''' Clone copies it to the new instance.
	''' </summary>
	Private _schemaSerializationMode As SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
	
	''' <summary>
	''' BeginInit and EndInit bracket InitClass so the table is added as one initialization. The
	''' schema-change handler is attached before EndInit, so later removals of tables or relations
	''' re-bind the cached field.
	''' </summary>
	<DebuggerStepThrough()>  _
	Public Sub New()
		MyBase.New
		Me.BeginInit
		Me.InitClass
		Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
		AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
		Me.EndInit
	End Sub
	
	''' <summary>
	''' Deserialization constructor. For binary data it only re-binds the field via InitVars(false),
	''' attaches the handlers and returns early; otherwise the schema string stored under XmlSchema
	''' decides how the tables are rebuilt.
	''' </summary>
	<DebuggerStepThrough()>  _
	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context, false)
		If (Me.IsBinarySerialized(info, context) = true) Then
			Me.InitVars(false)
			Dim schemaChangedHandler1 As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
			AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
			AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
			Return
		End If
		Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
		' With IncludeSchema the schema is first loaded into a throwaway DataSet so its Customer
		' table can be wrapped in the typed table class. The dataset-level properties are then
		' copied so this instance matches the stream. Otherwise the schema is read straight into
		' this instance.
		If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
			Dim ds As DataSet = New DataSet()
			ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
			' If the schema has no Customer table, none is added, and InitVars later leaves
			' dtCustomer as Nothing.
			If (Not (ds.Tables("Customer")) Is Nothing) Then
				MyBase.Tables.Add(New clsDbSMCustomer.clsDtSMCustomer(ds.Tables("Customer")))
			End If
			Me.DataSetName = ds.DataSetName
			Me.Prefix = ds.Prefix
			Me.Namespace = ds.Namespace
			Me.Locale = ds.Locale
			Me.CaseSensitive = ds.CaseSensitive
			Me.EnforceConstraints = ds.EnforceConstraints
			' Merge with MissingSchemaAction.Add brings in any further tables or columns the
			' schema defines that this instance lacks; preserveChanges false lets incoming values
			' win.
			Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
			Me.InitVars
		Else
			Me.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
		End If
		' Row data is loaded only here, after the schema is in place, whichever branch ran.
		Me.GetSerializationData(info, context)
		Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
		AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
	End Sub

	''' <summary>
	''' Returns the cached field rather than looking the table up, so the result is only as current
	''' as the last InitVars call.
	''' </summary>
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property Customer() As clsDbSMCustomer.clsDtSMCustomer
		Get
			Return Me.dtCustomer
		End Get
	End Property

	''' <summary>
	''' Overridden with its own backing field so the designer shows and persists the mode; the base
	''' property's value is not consulted.
	''' </summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
	Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
		Get
			Return Me._schemaSerializationMode
		End Get
		Set
			Me._schemaSerializationMode = value
		End Set
	End Property
	
	''' <summary>
	''' Shadowed only to mark it Hidden for designer serialization; both this and Relations return
	''' the base collections unchanged.
	''' </summary>
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Shadows ReadOnly Property Tables() As DataTableCollection
		Get
			Return MyBase.Tables
		End Get
	End Property
	
	<DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Shadows ReadOnly Property Relations() As DataRelationCollection
		Get
			Return MyBase.Relations
		End Get
	End Property
	
	''' <summary>
	''' DataSet base override that repeats InitClass inside BeginInit/EndInit, without attaching the
	''' schema-change handlers the constructor adds.
	''' </summary>
	<DebuggerStepThrough()>  _
	Protected Overrides Sub InitializeDerivedDataSet()
		Me.BeginInit
		Me.InitClass
		Me.EndInit
	End Sub
	
	''' <summary>
	''' The base Clone yields a new instance of this class. InitVars points the clone's cached field
	''' at its own Customer table instead of leaving it unset.
	''' </summary>
	<DebuggerStepThrough()>  _
	Public Overrides Function Clone() As DataSet
		Dim cln As clsDsSMCustomer = CType(MyBase.Clone,clsDsSMCustomer)
		cln.InitVars
		cln.SchemaSerializationMode = Me.SchemaSerializationMode
		Return cln
	End Function

	''' <summary>
	''' Returning false keeps designer serialization from writing out Tables, Relations and
	''' Customer, since InitClass recreates them.
	''' </summary>
	<DebuggerStepThrough()>  _
	Protected Overrides Function ShouldSerializeTables() As Boolean
		Return false
	End Function

	<DebuggerStepThrough()>  _
	Protected Overrides Function ShouldSerializeRelations() As Boolean
		Return false
	End Function

	''' <summary>
	''' Reads XML as part of IXmlSerializable. With IncludeSchema the dataset is Reset and refilled
	''' through a plain DataSet, as in the deserialization constructor. Otherwise the XML is read
	''' directly, then the field is re-bound.
	''' </summary>
	<DebuggerStepThrough()>  _
	Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
		If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
			Me.Reset
			Dim ds As DataSet = New DataSet()
			ds.ReadXml(reader)
			If (Not (ds.Tables("Customer")) Is Nothing) Then
				MyBase.Tables.Add(New clsDbSMCustomer.clsDtSMCustomer(ds.Tables("Customer")))
			End If
			Me.DataSetName = ds.DataSetName
			Me.Prefix = ds.Prefix
			Me.Namespace = ds.Namespace
			Me.Locale = ds.Locale
			Me.CaseSensitive = ds.CaseSensitive
			Me.EnforceConstraints = ds.EnforceConstraints
			Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
			Me.InitVars
		Else
			Me.ReadXml(reader)
			Me.InitVars
		End If
	End Sub

	''' <summary>
	''' Writes this dataset's schema to memory and parses it back as an XmlSchema. Rewinding to
	''' position 0 is required, or the reader would start at the end of the stream.
	''' </summary>
	<DebuggerStepThrough()>  _
	Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
		Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
		Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
		stream.Position = 0
		Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
	End Function

	''' <summary>
	''' Re-binds the field and also lets the table refresh its own column references.
	''' </summary>
	<DebuggerStepThrough()>  _
	Friend Sub InitVars()
		Me.InitVars(true)
	End Sub
	
	''' <summary>
	''' The cast yields Nothing when no table named Customer exists. Passing initTable false skips
	''' the table's own InitVars, as the binary deserialization path does.
	''' </summary>
	<DebuggerStepThrough()>  _
	Friend Sub InitVars(ByVal initTable As Boolean)
		Me.dtCustomer = CType(MyBase.Tables("Customer"),clsDbSMCustomer.clsDtSMCustomer)
		If (initTable = true) Then
			If (Not (Me.dtCustomer) Is Nothing) Then
				Me.dtCustomer.InitVars
			End If
		End If
	End Sub
	
	''' <summary>
	''' Sets the name, namespace and constraint enforcement, then creates the table and adds it. The
	''' table is stored in dtCustomer directly, so InitVars is not needed here.
	''' </summary>
	<DebuggerStepThrough()>  _
	Private Sub InitClass()
		Me.DataSetName = "Customer"
		Me.Prefix = ""
		Me.Namespace = "http://tempuri.org/Customer.xsd"
		Me.EnforceConstraints = true
		Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		Me.dtCustomer = New clsDbSMCustomer.clsDtSMCustomer()
		MyBase.Tables.Add(Me.dtCustomer)
	End Sub
	
	<DebuggerStepThrough()>  _
	Private Function ShouldSerializeCustomer() As Boolean
		Return false
	End Function
	
	''' <summary>
	''' Only removals matter. After a table or relation is removed, InitVars re-reads Tables, so
	''' Customer becomes Nothing if the Customer table was the one removed; additions are ignored.
	''' </summary>
	<DebuggerStepThrough()>  _
	Private Sub SchemaChanged(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)
		If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
			Me.InitVars
		End If
	End Sub
	
	''' <summary>
	''' Builds a complex type whose content is any element from this dataset's namespace, and
	''' ensures the dataset's schema is present in xs. A fresh instance is created just to obtain
	''' that namespace and schema.
	''' </summary>
	<DebuggerStepThrough()>  _
	Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
		Dim ds As clsDsSMCustomer = New clsDsSMCustomer()
		Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
		Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
		Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
		any.Namespace = ds.Namespace
		sequence.Items.Add(any)
		type.Particle = sequence
		Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
		' When xs already holds schemas for the target namespace, each is written out and compared
		' byte for byte with this schema; an identical one means nothing is added.
		If xs.Contains(dsSchema.TargetNamespace) Then
			Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
			Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
			Try 
				Dim schema As System.Xml.Schema.XmlSchema = Nothing
				dsSchema.Write(s1)
				Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
				Do While schemas.MoveNext
					schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
					' s2 is truncated before each candidate so bytes from an earlier, longer
					' schema cannot linger and skew the comparison.
					s2.SetLength(0)
					schema.Write(s2)
					' Lengths must match first. For example, a 500-byte schema compared with a
					' 480-byte one is skipped without reading any bytes.
					If (s1.Length = s2.Length) Then
						s1.Position = 0
						s2.Position = 0
						
						' Advances both streams together and stops at the first differing byte or
						' at the end of s1.
						Do While ((s1.Position <> s1.Length)  _
									AndAlso (s1.ReadByte = s2.ReadByte))
							
							
						Loop
						' Reaching the end of s1 means every byte matched. For example, two
						' 500-byte streams that are equal throughout leave Position at 500, so the
						' existing schema is reused and the type returned without adding.
						If (s1.Position = s1.Length) Then
							Return type
						End If
					End If
					
				Loop
			Finally
				If (Not (s1) Is Nothing) Then
					s1.Close
				End If
				If (Not (s2) Is Nothing) Then
					s2.Close
				End If
			End Try
		End If
		' Reached when the namespace was absent or no stored schema matched. A differing schema
		' with the same namespace is therefore added alongside the existing ones.
		xs.Add(dsSchema)
		Return type
	End Function
	
	''' <summary>
	''' Handler signature for receiving the row-change arguments defined above.
	''' </summary>
	Public Delegate Sub CustomerRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDbSMCustomer.clsDtSMCustomerRowChangeEventArgs)
End Class
