' Defines a strongly typed customer table: a table class with eleven columns, a row class with
' typed properties, and an event-args class for row events. InitClass builds the columns in a
' fixed order, and the column fields and the AddCustomersRow array both rely on that order.
' Because the base table creates rows through NewRowFromBuilder, every row is a clsDrCustomers.
' Each row keeps a reference to its typed table and reads its values through that table's column
' properties. The table overrides the base row notifications and raises typed events that carry
' the row already cast.
Partial Friend NotInheritable Class clsDbCustomers

#Region " Partial Classes "

#Region " clsDtCustomers "
  Partial Friend Class clsDtCustomers
    Inherits TypedTableBase(Of clsDrCustomers)

#Region " Members "
#End Region

#Region " Events: CustomersRowChanging, CustomersRowChanged, CustomersRowDeleting, CustomersRowDeleted "
#End Region

#Region " Public Row Delegate "
    ''' <summary>
    ''' Handler shape for the typed row events, so subscribers get a clsDrCustomers and its
    ''' DataRowAction without casting e.Row themselves.
    ''' </summary>
    Public Delegate Sub CustomersRowChangeEventHandler(ByVal sender As Object, _
      ByVal e As clsDtCustomersRowChangeEventArgs)
#End Region

#Region " Public Methods: Add, Remove clsDrCustomers "
    ''' <summary>
    ''' Adds a row that already exists. The row should come from NewCustomersRow on this same table,
    ''' because the base Rows.Add rejects a row that belongs to another table.
    ''' </summary>
    Public Overloads Sub AddCustomersRow(ByVal row As clsDrCustomers)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Builds, fills and attaches a row in one call. Each argument goes into the array slot that
    ''' matches its column's ordinal, so the argument order must stay in step with the column order
    ''' in InitClass.
    ''' </summary>
    Public Overloads Function AddCustomersRow(ByVal ID As System.Guid, _
      ByVal CustomerNumber As String, ByVal CompanyName As String, _
      ByVal FirstName As String, ByVal LastName As String, _
      ByVal IsIndividual As Boolean, ByVal Address As String, _
      ByVal Suburb As String, ByVal State As String, _
      ByVal PostCode As String, ByVal Country As String) _
      As clsDrCustomers
      Dim row As clsDrCustomers = CType(Me.NewRow, clsDrCustomers)

      ' An upper bound of 10 gives eleven slots, indices 0 to 10, one for each column.
      Dim fields(10) As Object

      fields(0) = ID
      fields(1) = CustomerNumber
      fields(2) = CompanyName
      fields(3) = FirstName
      fields(4) = LastName
      fields(5) = IsIndividual
      fields(6) = Address
      fields(7) = Suburb
      fields(8) = State
      fields(9) = PostCode
      fields(10) = Country

      ' ItemArray assigns by position, so fields(5) lands in IsIndividual only because InitClass
      ' adds that column sixth. Reordering the columns would silently shift values into the wrong
      ' columns.
      row.ItemArray = fields
      ' Adding the row is the point where column constraints such as ID's non-null rule are
      ' enforced.
      Me.Rows.Add(row)
      Return row
    End Function

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted, so no
    ''' pending delete is left for an adapter to process.
    ''' </summary>
    Public Overloads Sub RemoveCustomersRow(ByVal row As clsDrCustomers)
      Me.Rows.Remove(row)
    End Sub
#End Region

#Region " Type: clsDrCustomers "
    ''' <summary>
    ''' MyBase.Clone copies the schema into a new instance from CreateInstance. InitVars then points
    ''' the clone's column fields at the clone's own columns, so typed accessors on the clone's rows
    ''' read the clone and not this table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable

      Dim cln As clsDtCustomers = CType(MyBase.Clone, clsDtCustomers)
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a new table of the same kind, so the CType in
    ''' Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
      Return New clsDtCustomers()
    End Function

    ''' <summary>
    ''' Rebinds each cached column field by name. If no column has that name, the collection indexer
    ''' returns Nothing for that field.
    ''' </summary>
    Friend Sub InitVars()
      Me.m_dcID = Me.Columns("ID")
      Me.m_dcCustomerNumber = Me.Columns("CustomerNumber")
      Me.m_dcCompanyName = Me.Columns("CompanyName")
      Me.m_dcFirstName = Me.Columns("FirstName")
      Me.m_dcLastName = Me.Columns("LastName")
      Me.m_dcIsIndividual = Me.Columns("IsIndividual")
      Me.m_dcAddress = Me.Columns("Address")
      Me.m_dcSuburb = Me.Columns("Suburb")
      Me.m_dcState = Me.Columns("State")
      Me.m_dcPostCode = Me.Columns("PostCode")
      Me.m_dcCountry = Me.Columns("Country")
    End Sub

    ''' <summary>
    ''' Creates the columns in the order that fixes their ordinals, 0 for ID through 10 for Country.
    ''' Only ID rejects DBNull; all other columns may hold it.
    ''' </summary>
    Private Sub InitClass()
      ' MappingType.Element makes the column serialize as an XML element rather than an attribute.
      Me.m_dcID = New DataColumn("ID", GetType(System.Guid), Nothing, MappingType.Element)
      Me.m_dcID.AllowDBNull = False
      Me.Columns.Add(Me.m_dcID)

      Me.m_dcCustomerNumber = New DataColumn("CustomerNumber", GetType(String), Nothing, MappingType.Element)
      Me.m_dcCustomerNumber.AllowDBNull = True
      Me.Columns.Add(Me.m_dcCustomerNumber)

      Me.m_dcCompanyName = New DataColumn("CompanyName", GetType(String), Nothing, MappingType.Element)
      Me.m_dcCompanyName.AllowDBNull = True
      Me.Columns.Add(Me.m_dcCompanyName)

      Me.m_dcFirstName = New DataColumn("FirstName", GetType(String), Nothing, MappingType.Element)
      Me.m_dcFirstName.AllowDBNull = True
      Me.Columns.Add(Me.m_dcFirstName)

      Me.m_dcLastName = New DataColumn("LastName", GetType(String), Nothing, MappingType.Element)
      Me.m_dcLastName.AllowDBNull = True
      Me.Columns.Add(Me.m_dcLastName)

      ' The column can hold DBNull, but the Boolean property getter cannot return it, so callers
      ' should check IsIsIndividualNull before reading.
      Me.m_dcIsIndividual = New DataColumn("IsIndividual", GetType(Boolean), Nothing, MappingType.Element)
      Me.m_dcIsIndividual.AllowDBNull = True
      Me.Columns.Add(Me.m_dcIsIndividual)

      Me.m_dcAddress = New DataColumn("Address", GetType(String), Nothing, MappingType.Element)
      Me.m_dcAddress.AllowDBNull = True
      Me.Columns.Add(Me.m_dcAddress)

      Me.m_dcSuburb = New DataColumn("Suburb", GetType(String), Nothing, MappingType.Element)
      Me.m_dcSuburb.AllowDBNull = True
      Me.Columns.Add(Me.m_dcSuburb)

      Me.m_dcState = New DataColumn("State", GetType(String), Nothing, MappingType.Element)
      Me.m_dcState.AllowDBNull = True
      Me.Columns.Add(Me.m_dcState)

      Me.m_dcPostCode = New DataColumn("PostCode", GetType(String), Nothing, MappingType.Element)
      Me.m_dcPostCode.AllowDBNull = True
      Me.Columns.Add(Me.m_dcPostCode)

      Me.m_dcCountry = New DataColumn("Country", GetType(String), Nothing, MappingType.Element)
      Me.m_dcCountry.AllowDBNull = True
      Me.Columns.Add(Me.m_dcCountry)
    End Sub

    ''' <summary>
    ''' Returns a detached typed row. It belongs to no collection until it is passed to
    ''' AddCustomersRow.
    ''' </summary>
    Public Function NewCustomersRow() As clsDrCustomers
      Return CType(Me.NewRow, clsDrCustomers)
    End Function

    ''' <summary>
    ''' The base NewRow routes through this method, so every row the table creates is a
    ''' clsDrCustomers and the casts elsewhere hold.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
      Return New clsDrCustomers(builder)
    End Function

    ''' <summary>
    ''' Tells the base table which row type to use when it builds typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
      Return GetType(clsDrCustomers)
    End Function
#End Region

#Region " Row Events: OnRowChanged, OnRowChanging, OnRowDeleted, OnRowDeleting "
    ''' <summary>
    ''' The base call runs first, so untyped RowChanged handlers see the change before handlers of
    ''' the typed event.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
      RaiseEvent CustomersRowChanged(Me, New clsDtCustomersRowChangeEventArgs(CType(e.Row, clsDrCustomers), e.Action))
    End Sub

    ''' <summary>
    ''' The typed Changing event fires before the change is committed, after any untyped handlers.
    ''' </summary>
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
      RaiseEvent CustomersRowChanging(Me, New clsDtCustomersRowChangeEventArgs(CType(e.Row, clsDrCustomers), e.Action))
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
      RaiseEvent CustomersRowDeleted(Me, New clsDtCustomersRowChangeEventArgs(CType(e.Row, clsDrCustomers), e.Action))
    End Sub

    ''' <summary>
    ''' Deleting fires while the row's values can still be read, so handlers can inspect the row
    ''' before it is marked deleted.
    ''' </summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
      RaiseEvent CustomersRowDeleting(Me, New clsDtCustomersRowChangeEventArgs(CType(e.Row, clsDrCustomers), e.Action))
    End Sub
#End Region

  End Class
#End Region

#Region " Class: clsDrCustomers "
  ''' <summary>
  ''' Typed row whose properties wrap the untyped indexer, using the column objects exposed by its
  ''' owning clsDtCustomers.
  ''' </summary>
  Friend Class clsDrCustomers
    Inherits DataRow

#Region " Members "
    ''' <summary>
    ''' Cached typed owner table, so each property can reach its column object without casting
    ''' Me.Table again.
    ''' </summary>
    Private m_dtCustomers As clsDtCustomers
#End Region

#Region " Infrastructure "
    Friend Sub New(ByVal rb As DataRowBuilder)
      MyBase.New(rb)

      ' The builder has already attached the row to its table, so Me.Table is the clsDtCustomers
      ' that created it.
      Me.m_dtCustomers = CType(Me.Table, clsDtCustomers)
    End Sub

#End Region

#Region " Properties: ID, CustomerNumber, CompanyName, FirstName, LastName, "
#Region "             IsIndividual, Address, Suburb, State, PostCode, Country "
    ''' <summary>
    ''' Unlike the other getters, this one has no StrongTypingException wrapper, so a DBNull ID
    ''' surfaces as the raw InvalidCastException from CType.
    ''' </summary>
    Public Property ID() As System.Guid
      Get
        Return CType(Me(Me.m_dtCustomers.IDColumn), System.Guid)
      End Get
      Set(ByVal Value As System.Guid)
        Me(Me.m_dtCustomers.IDColumn) = Value
      End Set
    End Property

    ''' <summary>
    ''' Reading a DBNull value makes CType throw InvalidCastException. That exception is rethrown as
    ''' StrongTypingException with the original kept as the inner exception.
    ''' </summary>
    Public Property CustomerNumber() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.CustomerNumberColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'CustomerNumber' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.CustomerNumberColumn) = Value
      End Set
    End Property

    ''' <summary>
    ''' Callers should use this check before reading CustomerNumber, so they never hit the exception
    ''' for a missing value.
    ''' </summary>
    Public Function IsCustomerNumberNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.CustomerNumberColumn)
    End Function

    ''' <summary>
    ''' Convert.DBNull is the same value as DBNull.Value, so this marks the column as missing rather
    ''' than as an empty string.
    ''' </summary>
    Public Sub SetCustomerNumberNull()
      Me(Me.m_dtCustomers.CustomerNumberColumn) = System.Convert.DBNull
    End Sub

    Public Property CompanyName() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.CompanyNameColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'CompanyName' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.CompanyNameColumn) = Value
      End Set
    End Property

    Public Function IsCompanyNameNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.CompanyNameColumn)
    End Function

    Public Sub SetCompanyNameNull()
      Me(Me.m_dtCustomers.CompanyNameColumn) = System.Convert.DBNull
    End Sub

    Public Property FirstName() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.FirstNameColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'FirstName' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.FirstNameColumn) = Value
      End Set
    End Property

    Public Function IsFirstNameNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.FirstNameColumn)
    End Function

    Public Sub SetFirstNameNull()
      Me(Me.m_dtCustomers.FirstNameColumn) = System.Convert.DBNull
    End Sub

    Public Property LastName() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.LastNameColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'LastName' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.LastNameColumn) = Value
      End Set
    End Property

    Public Function IsLastNameNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.LastNameColumn)
    End Function

    Public Sub SetLastNameNull()
      Me(Me.m_dtCustomers.LastNameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Maps DBNull to StrongTypingException the same way the string properties do, because a
    ''' Boolean has no value that can mean "unset".
    ''' </summary>
    Public Property IsIndividual() As Boolean
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.IsIndividualColumn), Boolean)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'IsIndividual' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As Boolean)
        Me(Me.m_dtCustomers.IsIndividualColumn) = Value
      End Set
    End Property

    Public Function IsIsIndividualNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.IsIndividualColumn)
    End Function

    ''' <summary>
    ''' This is the only way to clear IsIndividual, since the Boolean setter can only store True or
    ''' False.
    ''' </summary>
    Public Sub SetIsIndividualNull()
      Me(Me.m_dtCustomers.IsIndividualColumn) = System.Convert.DBNull
    End Sub

    Public Property Address() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.AddressColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'Address' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.AddressColumn) = Value
      End Set
    End Property

    Public Function IsAddressNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.AddressColumn)
    End Function

    Public Sub SetAddressNull()
      Me(Me.m_dtCustomers.AddressColumn) = System.Convert.DBNull
    End Sub

    Public Property Suburb() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.SuburbColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'Suburb' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.SuburbColumn) = Value
      End Set
    End Property

    Public Function IsSuburbNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.SuburbColumn)
    End Function

    Public Sub SetSuburbNull()
      Me(Me.m_dtCustomers.SuburbColumn) = System.Convert.DBNull
    End Sub

    Public Property State() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.StateColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'State' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.StateColumn) = Value
      End Set
    End Property

    Public Function IsStateNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.StateColumn)
    End Function

    Public Sub SetStateNull()
      Me(Me.m_dtCustomers.StateColumn) = System.Convert.DBNull
    End Sub

    Public Property PostCode() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.PostCodeColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'PostCode' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.PostCodeColumn) = Value
      End Set
    End Property

    Public Function IsPostCodeNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.PostCodeColumn)
    End Function

    Public Sub SetPostCodeNull()
      Me(Me.m_dtCustomers.PostCodeColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Country follows the same pattern as the other nullable strings: a wrapped getter plus
    ''' IsCountryNull and SetCountryNull.
    ''' </summary>
    Public Property Country() As String
      Get
        Try
          Return CType(Me(Me.m_dtCustomers.CountryColumn), String)
        Catch e As InvalidCastException
          Throw New StrongTypingException("The value for column 'Country' in table 'dtDataTable' is DBNull.", e)
        End Try
      End Get
      Set(ByVal Value As String)
        Me(Me.m_dtCustomers.CountryColumn) = Value
      End Set
    End Property

    Public Function IsCountryNull() As Boolean
      Return Me.IsNull(Me.m_dtCustomers.CountryColumn)
    End Function

    Public Sub SetCountryNull()
      Me(Me.m_dtCustomers.CountryColumn) = System.Convert.DBNull
    End Sub

#End Region
#End Region
  End Class
#End Region

#Region " Class: clsDtCustomersRowChangeEventArgs "
  ''' <summary>
  ''' Carries the typed row and the action from the table's row notifications to subscribers of the
  ''' typed events.
  ''' </summary>
  Friend Class clsDtCustomersRowChangeEventArgs
    Inherits EventArgs

#Region " Members "
    Private eventRow As clsDrCustomers
    Private eventAction As DataRowAction
#End Region

#Region " Infrastructure "
    ''' <summary>
    ''' Stores the row and action as given. The table passes e.Row cast to clsDrCustomers and
    ''' e.Action unchanged.
    ''' </summary>
    Public Sub New(ByVal row As clsDrCustomers, ByVal action As DataRowAction)
      Me.eventRow = row
      Me.eventAction = action
    End Sub

#End Region

#Region " Properties: Row, Action "
    Public ReadOnly Property Row() As clsDrCustomers
      Get
        Return Me.eventRow
      End Get
    End Property

    ''' <summary>
    ''' Tells the handler what happened to the row, for example Add, Change or Delete, taken from
    ''' the base notification.
    ''' </summary>
    Public ReadOnly Property Action() As DataRowAction
      Get
        Return Me.eventAction
      End Get
    End Property

#End Region

  End Class
#End Region

#End Region

End Class
