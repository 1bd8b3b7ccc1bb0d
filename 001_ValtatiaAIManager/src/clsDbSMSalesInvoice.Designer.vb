Partial Friend NotInheritable Class clsDbSMSalesInvoice
    Inherits DataSet
    
    Partial Friend Class clsDtSMSalesInvoice
        Inherits TypedTableBase(Of clsDrSMSalesInvoice)
        
        Public Sub RemoveSalesInvoiceRow(ByVal row As clsDrSMSalesInvoice)
            Me.Rows.Remove(row)
        End Sub
        
        Public Delegate Sub SalesInvoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtSMSalesInvoiceRowChangeEventArgs)
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Friend Class clsDrSMSalesInvoice
        Inherits DataRow
        
        Private m_dtSalesInvoice As clsDtSMSalesInvoice
        
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_dtSalesInvoice = CType(Me.Table,clsDtSMSalesInvoice)
        End Sub
        
        Public Property SalesInvoiceID() As Integer
            Get
                Return CType(Me(Me.m_dtSalesInvoice.SalesInvoiceIDColumn),Integer)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.SalesInvoiceIDColumn) = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return CType(Me(Me.m_dtSalesInvoice.NameColumn),String)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.NameColumn) = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.DescriptionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Description' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.DescriptionColumn) = value
            End Set
        End Property
        
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.DescriptionColumn)
        End Function
        
        Public Sub SetDescriptionNull()
            Me(Me.m_dtSalesInvoice.DescriptionColumn) = System.Convert.DBNull
        End Sub
        
        Public Property SalesInvoiceTypeID() As Integer
            Get
                Return CType(Me(Me.m_dtSalesInvoice.SalesInvoiceTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.SalesInvoiceTypeIDColumn) = value
            End Set
        End Property
        
        Public Property InvoiceDate() As Date
            Get
                Return CType(Me(Me.m_dtSalesInvoice.InvoiceDateColumn),Date)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.InvoiceDateColumn) = value
            End Set
        End Property
        
        Public Property StatusID() As Integer
            Get
                Return CType(Me(Me.m_dtSalesInvoice.StatusIDColumn),Integer)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.StatusIDColumn) = value
            End Set
        End Property
        
        Public Property CustomerID() As Integer
            Get
                Return CType(Me(Me.m_dtSalesInvoice.CustomerIDColumn),Integer)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.CustomerIDColumn) = value
            End Set
        End Property
        
        Public Property CustomerBillingAddressID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.CustomerBillingAddressIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CustomerBillingAddressID' in table 'dtDataTable' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.CustomerBillingAddressIDColumn) = value
            End Set
        End Property
        
        Public Function IsCustomerBillingAddressIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.CustomerBillingAddressIDColumn)
        End Function
        
        Public Sub SetCustomerBillingAddressIDNull()
            Me(Me.m_dtSalesInvoice.CustomerBillingAddressIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property CustomerReference() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.CustomerReferenceColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CustomerReference' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.CustomerReferenceColumn) = value
            End Set
        End Property
        
        Public Function IsCustomerReferenceNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.CustomerReferenceColumn)
        End Function
        
        Public Sub SetCustomerReferenceNull()
            Me(Me.m_dtSalesInvoice.CustomerReferenceColumn) = System.Convert.DBNull
        End Sub
        
        Public Property OrderCategory() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.OrderCategoryColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OrderCategory' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.OrderCategoryColumn) = value
            End Set
        End Property
        
        Public Function IsOrderCategoryNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.OrderCategoryColumn)
        End Function
        
        Public Sub SetOrderCategoryNull()
            Me(Me.m_dtSalesInvoice.OrderCategoryColumn) = System.Convert.DBNull
        End Sub
        
        Public Property CurrencyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.CurrencyIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CurrencyID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.CurrencyIDColumn) = value
            End Set
        End Property
        
        Public Function IsCurrencyIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.CurrencyIDColumn)
        End Function
        
        Public Sub SetCurrencyIDNull()
            Me(Me.m_dtSalesInvoice.CurrencyIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ExchangeRateDate() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.ExchangeRateDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExchangeRateDate' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.ExchangeRateDateColumn) = value
            End Set
        End Property
        
        Public Function IsExchangeRateDateNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.ExchangeRateDateColumn)
        End Function
        
        Public Sub SetExchangeRateDateNull()
            Me(Me.m_dtSalesInvoice.ExchangeRateDateColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ExchangeRate() As Double
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.ExchangeRateColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExchangeRate' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.ExchangeRateColumn) = value
            End Set
        End Property
        
        Public Function IsExchangeRateNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.ExchangeRateColumn)
        End Function
        
        Public Sub SetExchangeRateNull()
            Me(Me.m_dtSalesInvoice.ExchangeRateColumn) = System.Convert.DBNull
        End Sub
        
        Public Property PaymentTermsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.PaymentTermsIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PaymentTermsID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.PaymentTermsIDColumn) = value
            End Set
        End Property
        
        Public Function IsPaymentTermsIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.PaymentTermsIDColumn)
        End Function
        
        Public Sub SetPaymentTermsIDNull()
            Me(Me.m_dtSalesInvoice.PaymentTermsIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property PaymentDueBy() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.PaymentDueByColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PaymentDueBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.PaymentDueByColumn) = value
            End Set
        End Property
        
        Public Function IsPaymentDueByNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.PaymentDueByColumn)
        End Function
        
        Public Sub SetPaymentDueByNull()
            Me(Me.m_dtSalesInvoice.PaymentDueByColumn) = System.Convert.DBNull
        End Sub
        
        Public Property TaxCodeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.TaxCodeIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TaxCodeID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.TaxCodeIDColumn) = value
            End Set
        End Property
        
        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.TaxCodeIDColumn)
        End Function
        
        Public Sub SetTaxCodeIDNull()
            Me(Me.m_dtSalesInvoice.TaxCodeIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ContractID() As Integer
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.ContractIDColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ContractID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.ContractIDColumn) = value
            End Set
        End Property
        
        Public Function IsContractIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.ContractIDColumn)
        End Function
        
        Public Sub SetContractIDNull()
            Me(Me.m_dtSalesInvoice.ContractIDColumn) = System.Convert.DBNull
        End Sub
        
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.NotesColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Notes' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.NotesColumn) = value
            End Set
        End Property
        
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.NotesColumn)
        End Function
        
        Public Sub SetNotesNull()
            Me(Me.m_dtSalesInvoice.NotesColumn) = System.Convert.DBNull
        End Sub
        
        Public Property Exported() As Boolean
            Get
                Return CType(Me(Me.m_dtSalesInvoice.ExportedColumn),Boolean)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.ExportedColumn) = value
            End Set
        End Property
        
        Public Property ExportedBy() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.ExportedByColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExportedBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.ExportedByColumn) = value
            End Set
        End Property
        
        Public Function IsExportedByNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.ExportedByColumn)
        End Function
        
        Public Sub SetExportedByNull()
            Me(Me.m_dtSalesInvoice.ExportedByColumn) = System.Convert.DBNull
        End Sub
        
        Public Property ExportedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.ExportedOnColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExportedOn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.ExportedOnColumn) = value
            End Set
        End Property
        
        Public Function IsExportedOnNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.ExportedOnColumn)
        End Function
        
        Public Sub SetExportedOnNull()
            Me(Me.m_dtSalesInvoice.ExportedOnColumn) = System.Convert.DBNull
        End Sub
        
        Public Property CreatedBy() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.CreatedByColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CreatedBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.CreatedByColumn) = value
            End Set
        End Property
        
        Public Function IsCreatedByNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.CreatedByColumn)
        End Function
        
        Public Sub SetCreatedByNull()
            Me(Me.m_dtSalesInvoice.CreatedByColumn) = System.Convert.DBNull
        End Sub
        
        Public Property CreatedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.CreatedOnColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CreatedOn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.CreatedOnColumn) = value
            End Set
        End Property
        
        Public Function IsCreatedOnNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.CreatedOnColumn)
        End Function
        
        Public Sub SetCreatedOnNull()
            Me(Me.m_dtSalesInvoice.CreatedOnColumn) = System.Convert.DBNull
        End Sub
        
        Public Property UpdatedBy() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.UpdatedByColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UpdatedBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.UpdatedByColumn) = value
            End Set
        End Property
        
        Public Function IsUpdatedByNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.UpdatedByColumn)
        End Function
        
        Public Sub SetUpdatedByNull()
            Me(Me.m_dtSalesInvoice.UpdatedByColumn) = System.Convert.DBNull
        End Sub
        
        Public Property UpdatedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.UpdatedOnColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UpdatedOn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.UpdatedOnColumn) = value
            End Set
        End Property
        
        Public Function IsUpdatedOnNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.UpdatedOnColumn)
        End Function
        
        Public Sub SetUpdatedOnNull()
            Me(Me.m_dtSalesInvoice.UpdatedOnColumn) = System.Convert.DBNull
        End Sub
        
        Public Property Version() As Integer
            Get
                Return CType(Me(Me.m_dtSalesInvoice.VersionColumn),Integer)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.VersionColumn) = value
            End Set
        End Property
        
        Public Property PaymentReceived() As Boolean
            Get
                Return CType(Me(Me.m_dtSalesInvoice.PaymentReceivedColumn),Boolean)
            End Get
            Set
                Me(Me.m_dtSalesInvoice.PaymentReceivedColumn) = value
            End Set
        End Property
        
        Public Property PaymentReceivedBy() As String
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.PaymentReceivedByColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PaymentReceivedBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.PaymentReceivedByColumn) = value
            End Set
        End Property
        
        Public Function IsPaymentReceivedByNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.PaymentReceivedByColumn)
        End Function
        
        Public Sub SetPaymentReceivedByNull()
            Me(Me.m_dtSalesInvoice.PaymentReceivedByColumn) = System.Convert.DBNull
        End Sub
        
        Public Property PaymentReceivedOn() As Date
            Get
                Try 
                    Return CType(Me(Me.m_dtSalesInvoice.PaymentReceivedOnColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PaymentReceivedOn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.m_dtSalesInvoice.PaymentReceivedOnColumn) = value
            End Set
        End Property
        
        Public Function IsPaymentReceivedOnNull() As Boolean
            Return Me.IsNull(Me.m_dtSalesInvoice.PaymentReceivedOnColumn)
        End Function
        
        Public Sub SetPaymentReceivedOnNull()
            Me(Me.m_dtSalesInvoice.PaymentReceivedOnColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Friend Class clsDtSMSalesInvoiceRowChangeEventArgs
        Inherits EventArgs
        
        Private eventRow As clsDrSMSalesInvoice
        
        Private eventAction As DataRowAction
        
        Public Sub New(ByVal row As clsDrSMSalesInvoice, ByVal action As DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As clsDrSMSalesInvoice
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
