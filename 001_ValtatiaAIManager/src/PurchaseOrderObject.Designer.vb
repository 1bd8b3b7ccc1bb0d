Partial Public Class PurchaseOrderObject
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PurchaseOrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of PurchaseOrderRow)
        
        Private columnPurchaseOrderID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnOrderDate As Global.System.Data.DataColumn
        
        Private columnSupplierID As Global.System.Data.DataColumn
        
        Private columnSupplierAddressID As Global.System.Data.DataColumn
        
        Private columnSupplierReference As Global.System.Data.DataColumn
        
        Private columnRequisitionName As Global.System.Data.DataColumn
        
        Private columnItemLocationID As Global.System.Data.DataColumn
        
        Private columnOrderDeliveryDate As Global.System.Data.DataColumn
        
        Private columnOrderCategory As Global.System.Data.DataColumn
        
        Private columnCurrencyID As Global.System.Data.DataColumn
        
        Private columnCurrency As Global.System.Data.DataColumn
        
        Private columnExchangeRateDate As Global.System.Data.DataColumn
        
        Private columnExchangeRate As Global.System.Data.DataColumn
        
        Private columnStatusID As Global.System.Data.DataColumn
        
        Private columnPaymentTermsID As Global.System.Data.DataColumn
        
        Private columnTaxCodeID As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnCreatedBy As Global.System.Data.DataColumn
        
        Private columnCreatedOn As Global.System.Data.DataColumn
        
        Private columnUpdatedBy As Global.System.Data.DataColumn
        
        Private columnUpdatedOn As Global.System.Data.DataColumn
        
        Private columnExported As Global.System.Data.DataColumn
        
        Private columnExportedBy As Global.System.Data.DataColumn
        
        Private columnExportedOn As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Private columnEDIFileID As Global.System.Data.DataColumn
        
        Private columnEDIAmendment As Global.System.Data.DataColumn
        
        Private columnEDIAcknowledgement As Global.System.Data.DataColumn
        
        Private columnFacilityID As Global.System.Data.DataColumn
        
        Private columnPurchaseOrderLimit As Global.System.Data.DataColumn
        
        Private Shared columnOrderDate_defaultValue As Date
        
        Private Shared columnOrderDeliveryDate_defaultValue As Date
        
        Private Shared columnExchangeRateDate_defaultValue As Date
        
        Private Shared columnCreatedOn_defaultValue As Date
        
        Private Shared columnUpdatedOn_defaultValue As Date
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderRowChanging As PurchaseOrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderRowChanged As PurchaseOrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderRowDeleting As PurchaseOrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event PurchaseOrderRowDeleted As PurchaseOrderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddPurchaseOrderRow(ByVal row As PurchaseOrderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddPurchaseOrderRow( _
                    ByVal PurchaseOrderID As Integer,  _
                    ByVal Name As String,  _
                    ByVal Description As String,  _
                    ByVal OrderDate As Date,  _
                    ByVal SupplierID As Integer,  _
                    ByVal SupplierAddressID As Integer,  _
                    ByVal SupplierReference As String,  _
                    ByVal RequisitionName As String,  _
                    ByVal ItemLocationID As Integer,  _
                    ByVal OrderDeliveryDate As Date,  _
                    ByVal OrderCategory As Integer,  _
                    ByVal CurrencyID As Integer,  _
                    ByVal Currency As String,  _
                    ByVal ExchangeRateDate As Date,  _
                    ByVal ExchangeRate As Double,  _
                    ByVal StatusID As Integer,  _
                    ByVal PaymentTermsID As Integer,  _
                    ByVal TaxCodeID As Integer,  _
                    ByVal Notes As String,  _
                    ByVal CreatedBy As String,  _
                    ByVal CreatedOn As Date,  _
                    ByVal UpdatedBy As String,  _
                    ByVal UpdatedOn As Date,  _
                    ByVal Exported As Boolean,  _
                    ByVal ExportedBy As String,  _
                    ByVal ExportedOn As Date,  _
                    ByVal Version As Integer,  _
                    ByVal EDIFileID As Integer,  _
                    ByVal EDIAmendment As Integer,  _
                    ByVal EDIAcknowledgement As String,  _
                    ByVal FacilityID As Integer,  _
                    ByVal PurchaseOrderLimit As Double) As PurchaseOrderRow
            Dim rowPurchaseOrderRow As PurchaseOrderRow = CType(Me.NewRow,PurchaseOrderRow)
            Dim columnValuesArray() As Object = New Object() {PurchaseOrderID, Name, Description, OrderDate, SupplierID, SupplierAddressID, SupplierReference, RequisitionName, ItemLocationID, OrderDeliveryDate, OrderCategory, CurrencyID, Currency, ExchangeRateDate, ExchangeRate, StatusID, PaymentTermsID, TaxCodeID, Notes, CreatedBy, CreatedOn, UpdatedBy, UpdatedOn, Exported, ExportedBy, ExportedOn, Version, EDIFileID, EDIAmendment, EDIAcknowledgement, FacilityID, PurchaseOrderLimit}
            rowPurchaseOrderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchaseOrderRow)
            Return rowPurchaseOrderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PurchaseOrderDataTable = CType(MyBase.Clone,PurchaseOrderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PurchaseOrderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPurchaseOrderID = MyBase.Columns("PurchaseOrderID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnOrderDate = MyBase.Columns("OrderDate")
            Me.columnSupplierID = MyBase.Columns("SupplierID")
            Me.columnSupplierAddressID = MyBase.Columns("SupplierAddressID")
            Me.columnSupplierReference = MyBase.Columns("SupplierReference")
            Me.columnRequisitionName = MyBase.Columns("RequisitionName")
            Me.columnItemLocationID = MyBase.Columns("ItemLocationID")
            Me.columnOrderDeliveryDate = MyBase.Columns("OrderDeliveryDate")
            Me.columnOrderCategory = MyBase.Columns("OrderCategory")
            Me.columnCurrencyID = MyBase.Columns("CurrencyID")
            Me.columnCurrency = MyBase.Columns("Currency")
            Me.columnExchangeRateDate = MyBase.Columns("ExchangeRateDate")
            Me.columnExchangeRate = MyBase.Columns("ExchangeRate")
            Me.columnStatusID = MyBase.Columns("StatusID")
            Me.columnPaymentTermsID = MyBase.Columns("PaymentTermsID")
            Me.columnTaxCodeID = MyBase.Columns("TaxCodeID")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnCreatedBy = MyBase.Columns("CreatedBy")
            Me.columnCreatedOn = MyBase.Columns("CreatedOn")
            Me.columnUpdatedBy = MyBase.Columns("UpdatedBy")
            Me.columnUpdatedOn = MyBase.Columns("UpdatedOn")
            Me.columnExported = MyBase.Columns("Exported")
            Me.columnExportedBy = MyBase.Columns("ExportedBy")
            Me.columnExportedOn = MyBase.Columns("ExportedOn")
            Me.columnVersion = MyBase.Columns("Version")
            Me.columnEDIFileID = MyBase.Columns("EDIFileID")
            Me.columnEDIAmendment = MyBase.Columns("EDIAmendment")
            Me.columnEDIAcknowledgement = MyBase.Columns("EDIAcknowledgement")
            Me.columnFacilityID = MyBase.Columns("FacilityID")
            Me.columnPurchaseOrderLimit = MyBase.Columns("PurchaseOrderLimit")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPurchaseOrderID = New Global.System.Data.DataColumn("PurchaseOrderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnOrderDate = New Global.System.Data.DataColumn("OrderDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDate)
            Me.columnSupplierID = New Global.System.Data.DataColumn("SupplierID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierID)
            Me.columnSupplierAddressID = New Global.System.Data.DataColumn("SupplierAddressID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierAddressID)
            Me.columnSupplierReference = New Global.System.Data.DataColumn("SupplierReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierReference)
            Me.columnRequisitionName = New Global.System.Data.DataColumn("RequisitionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequisitionName)
            Me.columnItemLocationID = New Global.System.Data.DataColumn("ItemLocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemLocationID)
            Me.columnOrderDeliveryDate = New Global.System.Data.DataColumn("OrderDeliveryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderDeliveryDate)
            Me.columnOrderCategory = New Global.System.Data.DataColumn("OrderCategory", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderCategory)
            Me.columnCurrencyID = New Global.System.Data.DataColumn("CurrencyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrencyID)
            Me.columnCurrency = New Global.System.Data.DataColumn("Currency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrency)
            Me.columnExchangeRateDate = New Global.System.Data.DataColumn("ExchangeRateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchangeRateDate)
            Me.columnExchangeRate = New Global.System.Data.DataColumn("ExchangeRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExchangeRate)
            Me.columnStatusID = New Global.System.Data.DataColumn("StatusID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusID)
            Me.columnPaymentTermsID = New Global.System.Data.DataColumn("PaymentTermsID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentTermsID)
            Me.columnTaxCodeID = New Global.System.Data.DataColumn("TaxCodeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxCodeID)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnCreatedBy = New Global.System.Data.DataColumn("CreatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedBy)
            Me.columnCreatedOn = New Global.System.Data.DataColumn("CreatedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedOn)
            Me.columnUpdatedBy = New Global.System.Data.DataColumn("UpdatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatedBy)
            Me.columnUpdatedOn = New Global.System.Data.DataColumn("UpdatedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdatedOn)
            Me.columnExported = New Global.System.Data.DataColumn("Exported", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExported)
            Me.columnExportedBy = New Global.System.Data.DataColumn("ExportedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportedBy)
            Me.columnExportedOn = New Global.System.Data.DataColumn("ExportedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportedOn)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.columnEDIFileID = New Global.System.Data.DataColumn("EDIFileID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEDIFileID)
            Me.columnEDIAmendment = New Global.System.Data.DataColumn("EDIAmendment", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEDIAmendment)
            Me.columnEDIAcknowledgement = New Global.System.Data.DataColumn("EDIAcknowledgement", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEDIAcknowledgement)
            Me.columnFacilityID = New Global.System.Data.DataColumn("FacilityID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFacilityID)
            Me.columnPurchaseOrderLimit = New Global.System.Data.DataColumn("PurchaseOrderLimit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrderLimit)
            Me.columnPurchaseOrderID.DefaultValue = CType(0,Integer)
            Me.columnName.DefaultValue = "PO-{#####}"
            Me.columnName.MaxLength = 50
            Me.columnDescription.MaxLength = 200
            Me.columnOrderDate.DefaultValue = CType(columnOrderDate_defaultValue,Object)
            Me.columnSupplierID.AllowDBNull = false
            Me.columnSupplierReference.MaxLength = 50
            Me.columnRequisitionName.MaxLength = 50
            Me.columnItemLocationID.AllowDBNull = false
            Me.columnOrderDeliveryDate.DefaultValue = CType(columnOrderDeliveryDate_defaultValue,Object)
            Me.columnCurrencyID.AllowDBNull = false
            Me.columnExchangeRateDate.DefaultValue = CType(columnExchangeRateDate_defaultValue,Object)
            Me.columnExchangeRate.DefaultValue = CType(1,Double)
            Me.columnStatusID.DefaultValue = CType(4,Integer)
            Me.columnCreatedBy.DefaultValue = "dbo"
            Me.columnCreatedBy.MaxLength = 100
            Me.columnCreatedOn.DefaultValue = CType(columnCreatedOn_defaultValue,Object)
            Me.columnUpdatedBy.DefaultValue = "dbo"
            Me.columnUpdatedBy.MaxLength = 100
            Me.columnUpdatedOn.DefaultValue = CType(columnUpdatedOn_defaultValue,Object)
            Me.columnExported.DefaultValue = CType(false,Boolean)
            Me.columnExportedBy.MaxLength = 100
            Me.columnVersion.DefaultValue = CType(1,Integer)
            Me.columnEDIAcknowledgement.MaxLength = 50
            Me.columnFacilityID.DefaultValue = CType(1,Integer)
            Me.columnPurchaseOrderLimit.DefaultValue = CType(0,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewPurchaseOrderRow() As PurchaseOrderRow
            Return CType(Me.NewRow,PurchaseOrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PurchaseOrderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PurchaseOrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PurchaseOrderRowChangedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderRowChanged(Me, New PurchaseOrderRowChangeEvent(CType(e.Row,PurchaseOrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PurchaseOrderRowChangingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderRowChanging(Me, New PurchaseOrderRowChangeEvent(CType(e.Row,PurchaseOrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PurchaseOrderRowDeletedEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderRowDeleted(Me, New PurchaseOrderRowChangeEvent(CType(e.Row,PurchaseOrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PurchaseOrderRowDeletingEvent) Is Nothing) Then
                RaiseEvent PurchaseOrderRowDeleting(Me, New PurchaseOrderRowChangeEvent(CType(e.Row,PurchaseOrderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemovePurchaseOrderRow(ByVal row As PurchaseOrderRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PurchaseOrderObject = New PurchaseOrderObject()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PurchaseOrderDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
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
    End Class
    
End Class
