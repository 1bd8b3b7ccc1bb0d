' Provides typed access to two row kinds in a DataSet for purchase order receipts. The receipt row
' can test and clear nulls in its exchange rate and three export columns. The item row exposes
' each of its columns as a strongly typed property. Both row kinds keep a reference to their
' owning typed table and read or write cells through that table's column objects with the DataRow
' indexer, so no column name is looked up on each access. Most item getters convert the stored
' object and rethrow any InvalidCastException as StrongTypingException. The UnitPrice getter lets
' the InvalidCastException through as it is.
Partial Public Class PurchaseOrderReceiptObject
    Inherits DataSet

    Partial Public Class PurchaseOrderReceiptRow
        Inherits DataRow

        ''' <summary>
        ''' Typed table that owns this row. Each Is…Null and Set…Null method below takes its column
        ''' object from this field, so the field must refer to the row's table before any of them
        ''' runs; if it is Nothing, they fail with a NullReferenceException.
        ''' </summary>
        Private tablePurchaseOrderReceipt As PurchaseOrderReceiptDataTable

        ''' <summary>
        ''' Returns True when the exchange rate cell holds DBNull. Test this before treating the
        ''' value as a number, because converting DBNull to a numeric type throws.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsExchangeRateNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ExchangeRateColumn)
        End Function

        ''' <summary>
        ''' Clears the exchange rate by writing DBNull through the row indexer. Convert.DBNull is
        ''' the same object as DBNull.Value. The write takes the DataRow's normal path, so column
        ''' change events fire and an Unchanged row becomes Modified. A later adapter update would
        ''' then send the cell as NULL.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetExchangeRateNull()
            Me(Me.tablePurchaseOrderReceipt.ExchangeRateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Same DBNull test, for the Exported column. It returns True right after SetExportedNull,
        ''' because both methods use the same column object.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsExportedNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ExportedColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull into the Exported cell. Nothing here touches ExportedBy or ExportedOn, so
        ''' clearing one export column leaves the other two as they were.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetExportedNull()
            Me(Me.tablePurchaseOrderReceipt.ExportedColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests the ExportedBy cell for DBNull through the cached table's column object rather
        ''' than by column name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsExportedByNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ExportedByColumn)
        End Function

        ''' <summary>
        ''' Clears only ExportedBy. To reset all three export columns together, call the three
        ''' Set…Null methods; wrapping them in BeginEdit and EndEdit lets validation see one edit
        ''' instead of three.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetExportedByNull()
            Me(Me.tablePurchaseOrderReceipt.ExportedByColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Tests the ExportedOn cell for DBNull. Like the other tests here, it reads the row's
        ''' default version of the cell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Function IsExportedOnNull() As Boolean
            Return Me.IsNull(Me.tablePurchaseOrderReceipt.ExportedOnColumn)
        End Function

        ''' <summary>
        ''' Clears ExportedOn with DBNull. If the column forbids nulls, the DataRow rejects this
        ''' write with an exception instead of storing it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub SetExportedOnNull()
            Me(Me.tablePurchaseOrderReceipt.ExportedOnColumn) = System.Convert.DBNull
        End Sub
    End Class


    Partial Public Class PurchaseOrderReceiptItemRow
        Inherits DataRow

        ''' <summary>
        ''' Typed table for this item row, assigned once in the constructor. Every property below
        ''' reads its column object from this field instead of casting Me.Table on each access.
        ''' </summary>
        Private tablePurchaseOrderReceiptItem As PurchaseOrderReceiptItemDataTable

        ''' <summary>
        ''' A DataTable supplies the DataRowBuilder when it creates a row, for example through
        ''' NewRow or while loading data. Because this constructor is Friend, code outside the
        ''' assembly gets rows from the table rather than with New.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor attaches the row to its table. Me.Table is usable only after
            ' this call, so the cast on the next line must come second.
            MyBase.New(rb)
            ' CType throws InvalidCastException when the builder's table is not a
            ' PurchaseOrderReceiptItemDataTable. This row type can therefore exist only in that
            ' table.
            Me.tablePurchaseOrderReceiptItem = CType(Me.Table, PurchaseOrderReceiptItemDataTable)
        End Sub

        ''' <summary>
        ''' Integer getter and setter for TransActionLineID. A cell holding 17 reads back as 17. A
        ''' DBNull cell makes CType raise InvalidCastException, which the Catch turns into a
        ''' StrongTypingException that carries the original as its inner exception.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property TransActionLineID() As Integer
            Get
                Try
                    ' Reading through the indexer on a deleted row raises
                    ' DeletedRowInaccessibleException. That exception is not caught here and
                    ' reaches the caller unchanged.
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.TransActionLineIDColumn), Integer)
                Catch e As InvalidCastException
                    ' Any InvalidCastException lands here, not only one caused by DBNull. A cell
                    ' holding a value that cannot convert to Integer gets the same "is DBNull"
                    ' text, so look at the inner exception when diagnosing.
                    Throw New StrongTypingException("The value for column 'TransActionLineID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' The Integer is boxed and stored through the indexer, which raises the table's
                ' column change events. This setter cannot write DBNull because its value is typed
                ' Integer; clearing the cell needs row.IsNull-style handling through the indexer.
                Me(Me.tablePurchaseOrderReceiptItem.TransActionLineIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for PurchaseOrderItemID. For example, reading a row loaded with 42 returns
        ''' 42, while reading a row whose cell is NULL throws StrongTypingException naming
        ''' 'PurchaseOrderItemID'.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property PurchaseOrderItemID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.PurchaseOrderItemIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PurchaseOrderItemID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.PurchaseOrderItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String columns use the same wrapper. A DBNull cell causes CType to String to raise
        ''' InvalidCastException, so the caller gets a StrongTypingException rather than Nothing or
        ''' an empty string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Order() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Order' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.OrderColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The property name uses an underscore, but the error text names the column 'Line
        ''' Description' with a space. Name-based lookups would need the spaced form; this property
        ''' goes through Line_DescriptionColumn and needs no name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Line_Description() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.Line_DescriptionColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Line Description' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.Line_DescriptionColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer column. The only DBNull check usable before reading it is the DataRow's own
        ''' IsNull, called with the table's LineTypeIDColumn.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property LineTypeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.LineTypeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'LineTypeID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.LineTypeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer value of OrderItemID. It is read and written independently of
        ''' PurchaseOrderItemID; nothing here keeps the two in step.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property OrderItemID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderItemIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrderItemID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.OrderItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer ItemID. Setting it does not change the _Item text column, so code that updates
        ''' one must update the other itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ItemID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.ItemIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads _ItemColumn, whose error text calls the column 'Item'. A DBNull cell surfaces as
        ''' StrongTypingException, the same as in the other string getters.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property _Item() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem._ItemColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Item' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem._ItemColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The error text names the column 'Section Code' with a space, matching the pattern of
        ''' Line_Description.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Section_Code() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.Section_CodeColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Section Code' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.Section_CodeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer ItemLocationID. A DBNull cell throws StrongTypingException, so check IsNull
        ''' first on rows where the location may not have been filled.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ItemLocationID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemLocationIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemLocationID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.ItemLocationIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer FacilityID. It is stored separately from the Facility text, and writing one
        ''' leaves the other unchanged.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property FacilityID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.FacilityIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FacilityID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.FacilityIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String Facility. A read returns exactly the stored text, and a DBNull cell throws
        ''' instead of returning an empty string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Facility() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.FacilityColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Facility' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.FacilityColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String YardReference, read and written through the cached column object and converted
        ''' with CType.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property YardReference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.YardReferenceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'YardReference' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.YardReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String ItemClassification. Any InvalidCastException from the conversion is rethrown with
        ''' this column named in the text.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ItemClassification() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.ItemClassificationColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ItemClassification' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.ItemClassificationColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer CostCodeID. Writing boxes the Integer into the cell, and a later read of the
        ''' same row returns that number.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CostCodeID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.CostCodeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CostCodeID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.CostCodeIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer UnitID. It has no link to the Unit text column in this code; setting UnitID to 5
        ''' leaves Unit as it was.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UnitID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.UnitIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UnitID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.UnitIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String Unit, stored in its own column next to UnitID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Unit() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.UnitColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Unit' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.UnitColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer OrderUnitID. It is a separate column from UnitID, so a receipt line can hold
        ''' different values in the two.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property OrderUnitID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderUnitIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrderUnitID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.OrderUnitIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String OrderUnit, stored separately from OrderUnitID and from Unit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property OrderUnit() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.OrderUnitColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrderUnit' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.OrderUnitColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String CastReference. A DBNull cell yields StrongTypingException naming 'CastReference'.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CastReference() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.CastReferenceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CastReference' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.CastReferenceColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String TrackingNumber. Writing Nothing or text goes straight through the indexer with no
        ''' checks here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property TrackingNumber() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.TrackingNumberColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TrackingNumber' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.TrackingNumberColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String CEMark, handled exactly like the other string columns: a CType read wrapped in
        ''' the StrongTypingException catch.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CEMark() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.CEMarkColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CEMark' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.CEMarkColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String CountryOfOrigin. No validation of the text happens in this property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property CountryOfOrigin() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.CountryOfOriginColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CountryOfOrigin' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.CountryOfOriginColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String MillOrigin. It is read through the cached column object, so the column's name
        ''' plays no part at runtime.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property MillOrigin() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.MillOriginColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'MillOrigin' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.MillOriginColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer DocumentID. It is independent of DocumentRevisionID; changing one does not touch
        ''' the other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property DocumentID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.DocumentIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DocumentID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.DocumentIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer DocumentRevisionID. A DBNull cell throws StrongTypingException, so test IsNull
        ''' on rows that may have no revision.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property DocumentRevisionID() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.DocumentRevisionIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'DocumentRevisionID' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePurchaseOrderReceiptItem.DocumentRevisionIDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The error text names the column 'Test Certificate' with a space, while the property uses
        ''' an underscore.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Test_Certificate() As String
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.Test_CertificateColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Test Certificate' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePurchaseOrderReceiptItem.Test_CertificateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double getter. A cell holding 2.5 returns 2.5, while a DBNull cell throws
        ''' StrongTypingException, so a missing length is never reported as 0.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Length() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.LengthColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Length' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tablePurchaseOrderReceiptItem.LengthColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double Width, with the same DBNull behaviour as Length.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Width() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.WidthColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Width' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tablePurchaseOrderReceiptItem.WidthColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Double Weight. It is stored as given, and this setter applies no range check, so
        ''' negative values pass through.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Weight() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.WeightColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Weight' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tablePurchaseOrderReceiptItem.WeightColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Area has its own column and is not computed from Length and Width here. Setting Length
        ''' to 2 and Width to 3 leaves Area unchanged until it is set, for example to 6.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property Area() As Double
            Get
                Try
                    Return CType(Me(Me.tablePurchaseOrderReceiptItem.AreaColumn), Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Area' in table 'PurchaseOrderReceiptItem' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tablePurchaseOrderReceiptItem.AreaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' UnitPrice has no Try block. A DBNull cell lets the InvalidCastException from CType
        ''' escape unwrapped.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property UnitPrice() As Double
            Get
                ' Callers that catch StrongTypingException for the other getters must catch
                ' InvalidCastException here instead, or test row.IsNull with UnitPriceColumn
                ' first.
                Return CType(Me(Me.tablePurchaseOrderReceiptItem.UnitPriceColumn), Double)
            End Get
            Set(ByVal value As Double)
                ' Stores the Double through the indexer like the other setters, raising the same
                ' column change events.
                Me(Me.tablePurchaseOrderReceiptItem.UnitPriceColumn) = value
            End Set
        End Property

    End Class


End Class
