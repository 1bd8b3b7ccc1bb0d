Option Strict Off
Option Explicit On

Partial Friend NotInheritable Class clsDbSMSalesInvoiceItem
	Inherits Object
	
	Partial Friend Class clsDrSMSalesInvoiceItem
		Inherits System.Data.DataRow
		
		Private m_dtSalesInvoiceItem As clsDtSMSalesInvoiceItem
		
		Public Function IsItemLocationIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.ItemLocationIDColumn)
		End Function
		
		Public Sub SetItemLocationIDNull()
			Me(Me.m_dtSalesInvoiceItem.ItemLocationIDColumn) = System.Convert.DBNull
		End Sub
		
		Public Property CostCodeID() As Integer
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.CostCodeIDColumn),Integer)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.CostCodeIDColumn) = value
			End Set
		End Property
		
		Public Property InvoicedQuantity() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.InvoicedQuantityColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.InvoicedQuantityColumn) = value
			End Set
		End Property
		
		Public Property DeliveredInFull() As Byte
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.DeliveredInFullColumn),Byte)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.DeliveredInFullColumn) = value
			End Set
		End Property
		
		Public Property UnitID() As Integer
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.UnitIDColumn),Integer)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.UnitIDColumn) = value
			End Set
		End Property
		
		Public Property OriginalUnitPrice() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.OriginalUnitPriceColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.OriginalUnitPriceColumn) = value
			End Set
		End Property
		
		Public Property UnitPrice() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.UnitPriceColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.UnitPriceColumn) = value
			End Set
		End Property
		
		Public Property DiscountPercent() As Double
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.DiscountPercentColumn),Double)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'DiscountPercent' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.DiscountPercentColumn) = value
			End Set
		End Property
		
		Public Function IsDiscountPercentNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.DiscountPercentColumn)
		End Function
		
		Public Sub SetDiscountPercentNull()
			Me(Me.m_dtSalesInvoiceItem.DiscountPercentColumn) = System.Convert.DBNull
		End Sub
		
		Public Property OriginalDiscountValue() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.OriginalDiscountValueColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.OriginalDiscountValueColumn) = value
			End Set
		End Property
		
		Public Property DiscountValue() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.DiscountValueColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.DiscountValueColumn) = value
			End Set
		End Property
		
		Public Property TaxCodeID() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.TaxCodeIDColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'TaxCodeID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.TaxCodeIDColumn) = value
			End Set
		End Property
		
		Public Function IsTaxCodeIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.TaxCodeIDColumn)
		End Function
		
		Public Sub SetTaxCodeIDNull()
			Me(Me.m_dtSalesInvoiceItem.TaxCodeIDColumn) = System.Convert.DBNull
		End Sub
		
		Public Property TaxPercent() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.TaxPercentColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.TaxPercentColumn) = value
			End Set
		End Property
		
		Public Property OriginalTaxValue() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.OriginalTaxValueColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.OriginalTaxValueColumn) = value
			End Set
		End Property
		
		Public Property TaxValue() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.TaxValueColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.TaxValueColumn) = value
			End Set
		End Property
		
		Public Property OriginalValue() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.OriginalValueColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.OriginalValueColumn) = value
			End Set
		End Property
		
		Public Property Value() As Double
			Get
				Return CType(Me(Me.m_dtSalesInvoiceItem.ValueColumn),Double)
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.ValueColumn) = value
			End Set
		End Property
		
		Public Property Notes() As String
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.NotesColumn),String)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'Notes' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.NotesColumn) = value
			End Set
		End Property
		
		Public Function IsNotesNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.NotesColumn)
		End Function
		
		Public Sub SetNotesNull()
			Me(Me.m_dtSalesInvoiceItem.NotesColumn) = System.Convert.DBNull
		End Sub
		
		Public Property LineNumber() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.LineNumberColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'LineNumber' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.LineNumberColumn) = value
			End Set
		End Property
		
		Public Function IsLineNumberNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.LineNumberColumn)
		End Function
		
		Public Sub SetLineNumberNull()
			Me(Me.m_dtSalesInvoiceItem.LineNumberColumn) = System.Convert.DBNull
		End Sub
		
		Public Property ContractID() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.ContractIDColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'ContractID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.ContractIDColumn) = value
			End Set
		End Property
		
		Public Function IsContractIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.ContractIDColumn)
		End Function
		
		Public Sub SetContractIDNull()
			Me(Me.m_dtSalesInvoiceItem.ContractIDColumn) = System.Convert.DBNull
		End Sub
		
		Public Property ContractInvoiceScheduleID() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.ContractInvoiceScheduleIDColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'ContractInvoiceScheduleID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.ContractInvoiceScheduleIDColumn) = value
			End Set
		End Property
		
		Public Function IsContractInvoiceScheduleIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.ContractInvoiceScheduleIDColumn)
		End Function
		
		Public Sub SetContractInvoiceScheduleIDNull()
			Me(Me.m_dtSalesInvoiceItem.ContractInvoiceScheduleIDColumn) = System.Convert.DBNull
		End Sub
		
		Public Property ContractMarkPhaseLotID() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.ContractMarkPhaseLotIDColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'ContractMarkPhaseLotID' in table 'dtDataTable' is DBNull" & _ 
							".", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.ContractMarkPhaseLotIDColumn) = value
			End Set
		End Property
		
		Public Function IsContractMarkPhaseLotIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.ContractMarkPhaseLotIDColumn)
		End Function
		
		Public Sub SetContractMarkPhaseLotIDNull()
			Me(Me.m_dtSalesInvoiceItem.ContractMarkPhaseLotIDColumn) = System.Convert.DBNull
		End Sub
		
		Public Property MarkID() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.MarkIDColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'MarkID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.MarkIDColumn) = value
			End Set
		End Property
		
		Public Function IsMarkIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.MarkIDColumn)
		End Function
		
		Public Sub SetMarkIDNull()
			Me(Me.m_dtSalesInvoiceItem.MarkIDColumn) = System.Convert.DBNull
		End Sub
		
		Public Property QSAnalysisCategoryID() As Integer
			Get
				Try 
					Return CType(Me(Me.m_dtSalesInvoiceItem.QSAnalysisCategoryIDColumn),Integer)
				Catch e As System.InvalidCastException
					Throw New System.Data.StrongTypingException("The value for column 'QSAnalysisCategoryID' in table 'dtDataTable' is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.m_dtSalesInvoiceItem.QSAnalysisCategoryIDColumn) = value
			End Set
		End Property
		
		Public Function IsQSAnalysisCategoryIDNull() As Boolean
			Return Me.IsNull(Me.m_dtSalesInvoiceItem.QSAnalysisCategoryIDColumn)
		End Function
		
		Public Sub SetQSAnalysisCategoryIDNull()
			Me(Me.m_dtSalesInvoiceItem.QSAnalysisCategoryIDColumn) = System.Convert.DBNull
		End Sub
	End Class
	
	Friend Class clsDtSMSalesInvoiceItemRowChangeEventArgs
		Inherits System.EventArgs
		
		Private eventRow As clsDrSMSalesInvoiceItem
		
		Private eventAction As System.Data.DataRowAction
		
		Public Sub New(ByVal row As clsDrSMSalesInvoiceItem, ByVal action As System.Data.DataRowAction)
			MyBase.New
			Me.eventRow = row
			Me.eventAction = action
		End Sub
		
		Public ReadOnly Property Row() As clsDrSMSalesInvoiceItem
			Get
				Return Me.eventRow
			End Get
		End Property
		
		Public ReadOnly Property Action() As System.Data.DataRowAction
			Get
				Return Me.eventAction
			End Get
		End Property
	End Class
End Class

Friend Class clsDsSMSalesInvoiceItem
	Inherits System.Data.DataSet
	
	Private dtSalesInvoiceItem As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
	
	Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Public Sub New()
		MyBase.New
		Me.BeginInit
		Me.InitClass
		Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
		AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
		Me.EndInit
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context, false)
		If (Me.IsBinarySerialized(info, context) = true) Then
			Me.InitVars(false)
			Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
			AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
			AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
			Return
		End If
		Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)),String)
		If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
			Dim ds As System.Data.DataSet = New System.Data.DataSet
			ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
			If (Not (ds.Tables("SalesInvoiceItem")) Is Nothing) Then
				MyBase.Tables.Add(New clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem(ds.Tables("SalesInvoiceItem")))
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
			Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
		End If
		Me.GetSerializationData(info, context)
		Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
		AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
	End Sub
	
	<System.ComponentModel.Browsable(false),  _
	 System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Content)>  _
	Public ReadOnly Property SalesInvoiceItem() As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
		Get
			Return Me.dtSalesInvoiceItem
		End Get
	End Property
	
	<System.ComponentModel.BrowsableAttribute(true),  _
	 System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
	Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
		Get
			Return Me._schemaSerializationMode
		End Get
		Set
			Me._schemaSerializationMode = value
		End Set
	End Property
	
	<System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
		Get
			Return MyBase.Tables
		End Get
	End Property
	
	<System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
		Get
			Return MyBase.Relations
		End Get
	End Property
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Protected Overrides Sub InitializeDerivedDataSet()
		Me.BeginInit
		Me.InitClass
		Me.EndInit
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Public Overrides Function Clone() As System.Data.DataSet
		Dim cln As clsDsSMSalesInvoiceItem = CType(MyBase.Clone,clsDsSMSalesInvoiceItem)
		cln.InitVars
		cln.SchemaSerializationMode = Me.SchemaSerializationMode
		Return cln
	End Function
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Protected Overrides Function ShouldSerializeTables() As Boolean
		Return false
	End Function
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Protected Overrides Function ShouldSerializeRelations() As Boolean
		Return false
	End Function
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
		If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
			Me.Reset
			Dim ds As System.Data.DataSet = New System.Data.DataSet
			ds.ReadXml(reader)
			If (Not (ds.Tables("SalesInvoiceItem")) Is Nothing) Then
				MyBase.Tables.Add(New clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem(ds.Tables("SalesInvoiceItem")))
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
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
		Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
		Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
		stream.Position = 0
		Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
	End Function
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Friend Overloads Sub InitVars()
		Me.InitVars(true)
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Friend Overloads Sub InitVars(ByVal initTable As Boolean)
		Me.dtSalesInvoiceItem = CType(MyBase.Tables("SalesInvoiceItem"),clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem)
		If (initTable = true) Then
			If (Not (Me.dtSalesInvoiceItem) Is Nothing) Then
				Me.dtSalesInvoiceItem.InitVars
			End If
		End If
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub InitClass()
		Me.DataSetName = "SalesInvoiceItem"
		Me.Prefix = ""
		Me.Namespace = "http://tempuri.org/SalesInvoiceItem.xsd"
		Me.EnforceConstraints = true
		Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		Me.dtSalesInvoiceItem = New clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItem
		MyBase.Tables.Add(Me.dtSalesInvoiceItem)
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Function ShouldSerializeSalesInvoiceItem() As Boolean
		Return false
	End Function
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
		If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
			Me.InitVars
		End If
	End Sub
	
	<System.Diagnostics.DebuggerStepThrough()>  _
	Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
		Dim ds As clsDsSMSalesInvoiceItem = New clsDsSMSalesInvoiceItem
		Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
		Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
		Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
		any.Namespace = ds.Namespace
		sequence.Items.Add(any)
		type.Particle = sequence
		Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
		If xs.Contains(dsSchema.TargetNamespace) Then
			Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
			Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
			Try 
				Dim schema As System.Xml.Schema.XmlSchema = Nothing
				dsSchema.Write(s1)
				Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
				Do While schemas.MoveNext
					schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
					s2.SetLength(0)
					schema.Write(s2)
					If (s1.Length = s2.Length) Then
						s1.Position = 0
						s2.Position = 0
						
						Do While ((s1.Position <> s1.Length)  _
									AndAlso (s1.ReadByte = s2.ReadByte))
							
							
						Loop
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
		xs.Add(dsSchema)
		Return type
	End Function
	
	Public Delegate Sub SalesInvoiceItemRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDbSMSalesInvoiceItem.clsDtSMSalesInvoiceItemRowChangeEventArgs)
End Class
