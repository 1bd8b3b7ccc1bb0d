' Two shared query methods read Supplier rows by ID or by exact name into plain DataTables named
' "Supplier", and a nested typed table describes the same 31 columns for callers that want
' strongly typed rows. The query methods build their columns from the result schema of the SELECT
' and never use the typed table. The typed table creates its columns in InitClass when built with
' the default constructor. After deserialization or cloning, InitVars binds its column fields by
' name instead. Column order is shared by the SELECT lists, InitClass and the value array in
' AddSupplierRow, so adding or moving a column means editing all of them in step.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization

Partial Friend NotInheritable Class clsDbSMSupplier
#Region "Methods"
#Region "Get Methods"

  ''' <summary>
  ''' Runs a parameterised SELECT and lets SqlDataAdapter.Fill load the result into a new table. An
  ''' ID with no match gives an empty table that still has all 31 columns from the result schema.
  ''' Any failure (connection, SQL, conversion) is rethrown as an ApplicationException whose message
  ''' names this method and the table, with the original exception kept as the inner exception.
  ''' </summary>
  Friend Shared Function GetSupplierByID(ByVal intID As Integer) As DataTable
    Try
      ' The column list is in the same order as the columns created in InitClass, so positions in
      ' this result line up with the typed table's ordinals.
      Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]"
      strSQL &= " FROM [Supplier]"
      strSQL &= " WHERE [SupplierID]=@SupplierID"

      ' The Using blocks dispose the adapter, command and connection even when Fill throws or when
      ' the Return inside them leaves the method.
      Using Cnxn As New SqlConnection(g_strConnectionStringBrivoRix)
        Cnxn.Open()
        Using Cmmd As New SqlCommand(strSQL, Cnxn)
          ' The value is an Integer, so SqlParameter infers an Int parameter type from it.
          Cmmd.Parameters.Add(New SqlParameter("@SupplierID", intID))
          Using Dad As New SqlDataAdapter(Cmmd)
            ' The table is named "Supplier" to match the typed table's name, but its columns and
            ' their .NET types come from the reader schema that Fill sees.
            Dim dtb As New DataTable("Supplier")
            Dad.Fill(dtb)
            Return dtb
          End Using
        End Using
        Cnxn.Close()
      End Using
    Catch ex As Exception
      ' Wrapping keeps the caller's catch code to one exception type while preserving the original
      ' error and stack through InnerException.
      Throw New ApplicationException("clsDbSMSupplier.GetSupplierByID: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
    End Try
  End Function

  ''' <summary>
  ''' Same query as GetSupplierByID but filtered on Name, so the match follows the database column's
  ''' collation (for example case sensitivity). Nothing in the SQL restricts the result to one row:
  ''' duplicate names give several rows, and no match gives an empty table with the full column set.
  ''' </summary>
  Friend Shared Function GetSupplierByName(ByVal strName As String) As DataTable
    Try
      Dim strSQL As String = "SELECT [SupplierID], [Name], [SupplierTypeID], [CurrencyID], [ExternalReference], [TaxCodeID], [CreatedBy], [CreatedOn], [UpdatedBy], [UpdatedOn], [System], [SystemKey], [Version], [PaymentTermsID], [IsMill], [IsTransport], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], [RollRefEDIEmail], [RollReferenceInterface], [POEDIReference], [POEDIEmail], [POEDIInterfaceOut], [POEDIInterfaceIn], [POEDIReferenceReturn], [POEDIEmailReturn], [FacilityID], [IsEstimateSupplier]"
      strSQL &= " FROM [Supplier]"
      strSQL &= " WHERE [Name]=@Name"

      Using Cnxn As New SqlConnection(g_strConnectionStringBrivoRix)
        Cnxn.Open()
        Using Cmmd As New SqlCommand(strSQL, Cnxn)
          ' A String value makes SqlParameter infer an NVarChar parameter, sized from the value.
          Cmmd.Parameters.Add(New SqlParameter("@Name", strName))
          Using Dad As New SqlDataAdapter(Cmmd)
            Dim dtb As New DataTable("Supplier")
            Dad.Fill(dtb)
            Return dtb
          End Using
        End Using
        Cnxn.Close()
      End Using
    Catch ex As Exception
      ' Errors are wrapped the same way as in GetSupplierByID, naming this method so the two
      ' lookups can be told apart in logs.
      Throw New ApplicationException("clsDbSMSupplier.GetSupplierByName: Error retrieving data from table ""Supplier"": " & ex.Message, ex)
    End Try
  End Function

#End Region
#End Region

  Partial Friend Class clsDtSMSupplier
      Inherits TypedTableBase(Of clsDrSMSupplier)

      ' Members
    Private m_dcSupplierID As DataColumn
    ''' <summary>
    ''' Each m_dc field caches the DataColumn of the same name so the *Column properties need no
    ''' name lookup. They stay Nothing until InitClass or InitVars has run.
    ''' </summary>
    Private m_dcName As DataColumn
    Private m_dcSupplierTypeID As DataColumn
    Private m_dcCurrencyID As DataColumn
    Private m_dcExternalReference As DataColumn
    Private m_dcTaxCodeID As DataColumn
    Private m_dcCreatedBy As DataColumn
    Private m_dcCreatedOn As DataColumn
    Private m_dcUpdatedBy As DataColumn
    Private m_dcUpdatedOn As DataColumn
    Private m_dcSystem As DataColumn
    Private m_dcSystemKey As DataColumn
    Private m_dcVersion As DataColumn
    Private m_dcPaymentTermsID As DataColumn
    Private m_dcIsMill As DataColumn
    Private m_dcIsTransport As DataColumn
    Private m_dcEDIFileFormat As DataColumn
    Private m_dcEDIReference As DataColumn
    Private m_dcEDIEMail As DataColumn
    Private m_dcEDISubjectHeaderSuffix As DataColumn
    Private m_dcRollRefReference As DataColumn
    Private m_dcRollRefEDIEmail As DataColumn
    Private m_dcRollReferenceInterface As DataColumn
    Private m_dcPOEDIReference As DataColumn
    Private m_dcPOEDIEmail As DataColumn
    Private m_dcPOEDIInterfaceOut As DataColumn
    Private m_dcPOEDIInterfaceIn As DataColumn
    Private m_dcPOEDIReferenceReturn As DataColumn
    Private m_dcPOEDIEmailReturn As DataColumn
    Private m_dcFacilityID As DataColumn
    Private m_dcIsEstimateSupplier As DataColumn

#Region "Constructors"
    ''' <summary>
    ''' The default constructor is the one CreateInstance uses. It names the table and builds the
    ''' full column set through InitClass, bracketed by BeginInit and EndInit so the table is in its
    ''' initialising state while the columns are added.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        MyBase.TableName = "Supplier"
        BeginInit()
        InitClass()
        EndInit()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from another table but adds no columns and does not call
    ''' InitVars, so the column fields and properties stay Nothing here. The source table must
    ''' belong to a DataSet, because its DataSet's CaseSensitive, Locale and Namespace are read for
    ''' comparison.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New()
        MyBase.TableName = table.TableName
        ' CaseSensitive, Locale and Namespace are copied only where the source table differs from
        ' its DataSet; otherwise this table keeps its own default.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
            Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix and MinimumCapacity are copied unconditionally.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
    End Sub

    ''' <summary>
    ''' The serialization constructor lets the base class restore the columns and rows from the
    ''' stream. InitVars then binds the cached column fields to those restored columns; without it
    ''' every *Column property would return Nothing.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        InitVars()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Each *Column property returns the cached field directly. A property is therefore Nothing
    ''' whenever neither InitClass nor InitVars has assigned that field.
    ''' </summary>
    Public ReadOnly Property SupplierIDColumn() As DataColumn
        Get
            Return m_dcSupplierID
        End Get
    End Property

    Public ReadOnly Property NameColumn() As DataColumn
        Get
            Return m_dcName
        End Get
    End Property

    Public ReadOnly Property SupplierTypeIDColumn() As DataColumn
        Get
            Return m_dcSupplierTypeID
        End Get
    End Property

    Public ReadOnly Property CurrencyIDColumn() As DataColumn
        Get
            Return m_dcCurrencyID
        End Get
    End Property

    Public ReadOnly Property ExternalReferenceColumn() As DataColumn
        Get
            Return m_dcExternalReference
        End Get
    End Property

    Public ReadOnly Property TaxCodeIDColumn() As DataColumn
        Get
            Return m_dcTaxCodeID
        End Get
    End Property

    Public ReadOnly Property CreatedByColumn() As DataColumn
        Get
            Return m_dcCreatedBy
        End Get
    End Property

    Public ReadOnly Property CreatedOnColumn() As DataColumn
        Get
            Return m_dcCreatedOn
        End Get
    End Property

    Public ReadOnly Property UpdatedByColumn() As DataColumn
        Get
            Return m_dcUpdatedBy
        End Get
    End Property

    Public ReadOnly Property UpdatedOnColumn() As DataColumn
        Get
            Return m_dcUpdatedOn
        End Get
    End Property

    Public ReadOnly Property SystemColumn() As DataColumn
        Get
            Return m_dcSystem
        End Get
    End Property

    Public ReadOnly Property SystemKeyColumn() As DataColumn
        Get
            Return m_dcSystemKey
        End Get
    End Property

    Public ReadOnly Property VersionColumn() As DataColumn
        Get
            Return m_dcVersion
        End Get
    End Property

    Public ReadOnly Property PaymentTermsIDColumn() As DataColumn
        Get
            Return m_dcPaymentTermsID
        End Get
    End Property

    Public ReadOnly Property IsMillColumn() As DataColumn
        Get
            Return m_dcIsMill
        End Get
    End Property

    Public ReadOnly Property IsTransportColumn() As DataColumn
        Get
            Return m_dcIsTransport
        End Get
    End Property

    Public ReadOnly Property EDIFileFormatColumn() As DataColumn
        Get
            Return m_dcEDIFileFormat
        End Get
    End Property

    Public ReadOnly Property EDIReferenceColumn() As DataColumn
        Get
            Return m_dcEDIReference
        End Get
    End Property

    Public ReadOnly Property EDIEMailColumn() As DataColumn
        Get
            Return m_dcEDIEMail
        End Get
    End Property

    Public ReadOnly Property EDISubjectHeaderSuffixColumn() As DataColumn
        Get
            Return m_dcEDISubjectHeaderSuffix
        End Get
    End Property

    Public ReadOnly Property RollRefReferenceColumn() As DataColumn
        Get
            Return m_dcRollRefReference
        End Get
    End Property

    Public ReadOnly Property RollRefEDIEmailColumn() As DataColumn
        Get
            Return m_dcRollRefEDIEmail
        End Get
    End Property

    Public ReadOnly Property RollReferenceInterfaceColumn() As DataColumn
        Get
            Return m_dcRollReferenceInterface
        End Get
    End Property

    Public ReadOnly Property POEDIReferenceColumn() As DataColumn
        Get
            Return m_dcPOEDIReference
        End Get
    End Property

    Public ReadOnly Property POEDIEmailColumn() As DataColumn
        Get
            Return m_dcPOEDIEmail
        End Get
    End Property

    Public ReadOnly Property POEDIInterfaceOutColumn() As DataColumn
        Get
            Return m_dcPOEDIInterfaceOut
        End Get
    End Property

    Public ReadOnly Property POEDIInterfaceInColumn() As DataColumn
        Get
            Return m_dcPOEDIInterfaceIn
        End Get
    End Property

    Public ReadOnly Property POEDIReferenceReturnColumn() As DataColumn
        Get
            Return m_dcPOEDIReferenceReturn
        End Get
    End Property

    Public ReadOnly Property POEDIEmailReturnColumn() As DataColumn
        Get
            Return m_dcPOEDIEmailReturn
        End Get
    End Property

    Public ReadOnly Property FacilityIDColumn() As DataColumn
        Get
            Return m_dcFacilityID
        End Get
    End Property

    Public ReadOnly Property IsEstimateSupplierColumn() As DataColumn
        Get
            Return m_dcIsEstimateSupplier
        End Get
    End Property


    ''' <summary>
    ''' Rows.Count also counts rows in the Deleted state until changes are accepted, so this can
    ''' exceed the number of live rows.
    ''' </summary>
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Casts the row at the given position to the typed row class. An index outside 0 to Count-1
    ''' throws, and the cast holds because NewRowFromBuilder makes every row this table creates a
    ''' clsDrSMSupplier.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As clsDrSMSupplier
        Get
            Return CType(Me.Rows(index), clsDrSMSupplier)
        End Get
    End Property

    Public Event SupplierRowChanging As SupplierRowChangeEventHandler
    Public Event SupplierRowChanged As SupplierRowChangeEventHandler
    Public Event SupplierRowDeleting As SupplierRowChangeEventHandler
    Public Event SupplierRowDeleted As SupplierRowChangeEventHandler

#End Region

#Region "Methods"

    ''' <summary>
    ''' The row should come from NewSupplierRow on this table. DataRowCollection.Add throws if the
    ''' row belongs to another table or is already in this one, and it enforces the AllowDBNull
    ''' rules set in InitClass.
    ''' </summary>
    Public Overloads Sub AddSupplierRow(ByVal row As clsDrSMSupplier)
      Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Creates a typed row, fills it by position through ItemArray and adds it, returning the added
    ''' row. Because every parameter except the strings is a value type, this overload cannot put
    ''' DBNull into nullable columns such as TaxCodeID or FacilityID; to get DBNull there, use
    ''' NewSupplierRow and set fields individually.
    ''' </summary>
    Public Overloads Function AddSupplierRow(ByVal SupplierID As Integer, ByVal Name As String, ByVal SupplierTypeID As Integer, ByVal CurrencyID As Integer, ByVal ExternalReference As String, ByVal TaxCodeID As Integer, ByVal CreatedBy As String, ByVal CreatedOn As DateTime, ByVal UpdatedBy As String, ByVal UpdatedOn As DateTime, ByVal System As Byte, ByVal SystemKey As Byte, ByVal Version As Integer, ByVal PaymentTermsID As Integer, ByVal IsMill As Boolean, ByVal IsTransport As Boolean, ByVal EDIFileFormat As Integer, ByVal EDIReference As String, ByVal EDIEMail As String, ByVal EDISubjectHeaderSuffix As String, ByVal RollRefReference As String, ByVal RollRefEDIEmail As String, ByVal RollReferenceInterface As Integer, ByVal POEDIReference As String, ByVal POEDIEmail As String, ByVal POEDIInterfaceOut As Integer, ByVal POEDIInterfaceIn As Integer, ByVal POEDIReferenceReturn As String, ByVal POEDIEmailReturn As String, ByVal FacilityID As Integer, ByVal IsEstimateSupplier As Boolean) As clsDrSMSupplier
        Dim newRow As clsDrSMSupplier = CType(Me.NewRow, clsDrSMSupplier)
        ' The array order must equal the column order from InitClass, because ItemArray assigns by
        ' position. For example, SupplierID lands in column 0, CurrencyID in column 3 and
        ' IsEstimateSupplier in column 30; swapping two arguments of the same type would silently
        ' store them in the wrong columns.
        Dim columnValuesArray() As Object = New Object() {SupplierID, Name, SupplierTypeID, CurrencyID, ExternalReference, TaxCodeID, CreatedBy, CreatedOn, UpdatedBy, UpdatedOn, System, SystemKey, Version, PaymentTermsID, IsMill, IsTransport, EDIFileFormat, EDIReference, EDIEMail, EDISubjectHeaderSuffix, RollRefReference, RollRefEDIEmail, RollReferenceInterface, POEDIReference, POEDIEmail, POEDIInterfaceOut, POEDIInterfaceIn, POEDIReferenceReturn, POEDIEmailReturn, FacilityID, IsEstimateSupplier}
        newRow.ItemArray = columnValuesArray
        ' Adding can throw NoNullAllowedException if Name is Nothing, since Name is a non-null
        ' column, and the row is then not part of the table.
        Me.Rows.Add(newRow)
        Return newRow
    End Function

    ''' <summary>
    ''' MyBase.Clone produces the new table through CreateInstance and copies the schema. InitVars
    ''' then binds the clone's column fields to the clone's own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As clsDtSMSupplier = CType(MyBase.Clone, clsDtSMSupplier)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base DataTable calls this whenever it needs a fresh empty table of this type, for
    ''' example in Clone. Returning the typed class keeps the casts in Clone valid.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New clsDtSMSupplier
    End Function

    ''' <summary>
    ''' Looks up each column by name in the current column collection. The name indexer returns
    ''' Nothing for a missing name, so a column absent from the table, or a misspelled name here,
    ''' leaves that field Nothing without an error.
    ''' </summary>
    Friend Sub InitVars()
        m_dcSupplierID = Me.Columns("SupplierID")
        m_dcName = Me.Columns("Name")
        m_dcSupplierTypeID = Me.Columns("SupplierTypeID")
        m_dcCurrencyID = Me.Columns("CurrencyID")
        m_dcExternalReference = Me.Columns("ExternalReference")
        m_dcTaxCodeID = Me.Columns("TaxCodeID")
        m_dcCreatedBy = Me.Columns("CreatedBy")
        m_dcCreatedOn = Me.Columns("CreatedOn")
        m_dcUpdatedBy = Me.Columns("UpdatedBy")
        m_dcUpdatedOn = Me.Columns("UpdatedOn")
        m_dcSystem = Me.Columns("System")
        m_dcSystemKey = Me.Columns("SystemKey")
        m_dcVersion = Me.Columns("Version")
        m_dcPaymentTermsID = Me.Columns("PaymentTermsID")
        m_dcIsMill = Me.Columns("IsMill")
        m_dcIsTransport = Me.Columns("IsTransport")
        m_dcEDIFileFormat = Me.Columns("EDIFileFormat")
        m_dcEDIReference = Me.Columns("EDIReference")
        m_dcEDIEMail = Me.Columns("EDIEMail")
        m_dcEDISubjectHeaderSuffix = Me.Columns("EDISubjectHeaderSuffix")
        m_dcRollRefReference = Me.Columns("RollRefReference")
        m_dcRollRefEDIEmail = Me.Columns("RollRefEDIEmail")
        m_dcRollReferenceInterface = Me.Columns("RollReferenceInterface")
        m_dcPOEDIReference = Me.Columns("POEDIReference")
        m_dcPOEDIEmail = Me.Columns("POEDIEmail")
        m_dcPOEDIInterfaceOut = Me.Columns("POEDIInterfaceOut")
        m_dcPOEDIInterfaceIn = Me.Columns("POEDIInterfaceIn")
        m_dcPOEDIReferenceReturn = Me.Columns("POEDIReferenceReturn")
        m_dcPOEDIEmailReturn = Me.Columns("POEDIEmailReturn")
        m_dcFacilityID = Me.Columns("FacilityID")
        m_dcIsEstimateSupplier = Me.Columns("IsEstimateSupplier")
    End Sub

    ''' <summary>
    ''' Defines the schema: 31 columns in a fixed order, each with a .NET type and nullability.
    ''' MappingType.Element writes each column as an XML element when the table is serialised to
    ''' XML. No primary key or unique constraint is defined, so duplicate SupplierID values are
    ''' accepted in memory.
    ''' </summary>
    Private Sub InitClass()
      m_dcSupplierID = New DataColumn("SupplierID", GetType(System.Int32), Nothing, MappingType.Element)
      ' Only SupplierID, Name, CurrencyID, System, SystemKey, Version, IsMill and IsTransport
      ' reject DBNull. Adding a row that leaves any of these eight unset fails when the row is
      ' added.
      m_dcSupplierID.AllowDBNull = False
      Me.Columns.Add(m_dcSupplierID)
      m_dcName = New DataColumn("Name", GetType(System.String), Nothing, MappingType.Element)
      m_dcName.AllowDBNull = False
      Me.Columns.Add(m_dcName)
      m_dcSupplierTypeID = New DataColumn("SupplierTypeID", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcSupplierTypeID.AllowDBNull = True
      Me.Columns.Add(m_dcSupplierTypeID)
      m_dcCurrencyID = New DataColumn("CurrencyID", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcCurrencyID.AllowDBNull = False
      Me.Columns.Add(m_dcCurrencyID)
      m_dcExternalReference = New DataColumn("ExternalReference", GetType(System.String), Nothing, MappingType.Element)
      m_dcExternalReference.AllowDBNull = True
      Me.Columns.Add(m_dcExternalReference)
      m_dcTaxCodeID = New DataColumn("TaxCodeID", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcTaxCodeID.AllowDBNull = True
      Me.Columns.Add(m_dcTaxCodeID)
      m_dcCreatedBy = New DataColumn("CreatedBy", GetType(System.String), Nothing, MappingType.Element)
      m_dcCreatedBy.AllowDBNull = True
      Me.Columns.Add(m_dcCreatedBy)
      m_dcCreatedOn = New DataColumn("CreatedOn", GetType(System.DateTime), Nothing, MappingType.Element)
      m_dcCreatedOn.AllowDBNull = True
      Me.Columns.Add(m_dcCreatedOn)
      m_dcUpdatedBy = New DataColumn("UpdatedBy", GetType(System.String), Nothing, MappingType.Element)
      m_dcUpdatedBy.AllowDBNull = True
      Me.Columns.Add(m_dcUpdatedBy)
      m_dcUpdatedOn = New DataColumn("UpdatedOn", GetType(System.DateTime), Nothing, MappingType.Element)
      m_dcUpdatedOn.AllowDBNull = True
      Me.Columns.Add(m_dcUpdatedOn)
      ' System and SystemKey are Byte columns, so they only hold 0 to 255. A value outside that
      ' range fails conversion when assigned to the row.
      m_dcSystem = New DataColumn("System", GetType(System.Byte), Nothing, MappingType.Element)
      m_dcSystem.AllowDBNull = False
      Me.Columns.Add(m_dcSystem)
      m_dcSystemKey = New DataColumn("SystemKey", GetType(System.Byte), Nothing, MappingType.Element)
      m_dcSystemKey.AllowDBNull = False
      Me.Columns.Add(m_dcSystemKey)
      m_dcVersion = New DataColumn("Version", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcVersion.AllowDBNull = False
      Me.Columns.Add(m_dcVersion)
      m_dcPaymentTermsID = New DataColumn("PaymentTermsID", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcPaymentTermsID.AllowDBNull = True
      Me.Columns.Add(m_dcPaymentTermsID)
      m_dcIsMill = New DataColumn("IsMill", GetType(System.Boolean), Nothing, MappingType.Element)
      m_dcIsMill.AllowDBNull = False
      Me.Columns.Add(m_dcIsMill)
      m_dcIsTransport = New DataColumn("IsTransport", GetType(System.Boolean), Nothing, MappingType.Element)
      m_dcIsTransport.AllowDBNull = False
      Me.Columns.Add(m_dcIsTransport)
      m_dcEDIFileFormat = New DataColumn("EDIFileFormat", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcEDIFileFormat.AllowDBNull = True
      Me.Columns.Add(m_dcEDIFileFormat)
      m_dcEDIReference = New DataColumn("EDIReference", GetType(System.String), Nothing, MappingType.Element)
      m_dcEDIReference.AllowDBNull = True
      Me.Columns.Add(m_dcEDIReference)
      m_dcEDIEMail = New DataColumn("EDIEMail", GetType(System.String), Nothing, MappingType.Element)
      m_dcEDIEMail.AllowDBNull = True
      Me.Columns.Add(m_dcEDIEMail)
      m_dcEDISubjectHeaderSuffix = New DataColumn("EDISubjectHeaderSuffix", GetType(System.String), Nothing, MappingType.Element)
      m_dcEDISubjectHeaderSuffix.AllowDBNull = True
      Me.Columns.Add(m_dcEDISubjectHeaderSuffix)
      m_dcRollRefReference = New DataColumn("RollRefReference", GetType(System.String), Nothing, MappingType.Element)
      m_dcRollRefReference.AllowDBNull = True
      Me.Columns.Add(m_dcRollRefReference)
      m_dcRollRefEDIEmail = New DataColumn("RollRefEDIEmail", GetType(System.String), Nothing, MappingType.Element)
      m_dcRollRefEDIEmail.AllowDBNull = True
      Me.Columns.Add(m_dcRollRefEDIEmail)
      m_dcRollReferenceInterface = New DataColumn("RollReferenceInterface", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcRollReferenceInterface.AllowDBNull = True
      Me.Columns.Add(m_dcRollReferenceInterface)
      m_dcPOEDIReference = New DataColumn("POEDIReference", GetType(System.String), Nothing, MappingType.Element)
      m_dcPOEDIReference.AllowDBNull = True
      Me.Columns.Add(m_dcPOEDIReference)
      m_dcPOEDIEmail = New DataColumn("POEDIEmail", GetType(System.String), Nothing, MappingType.Element)
      m_dcPOEDIEmail.AllowDBNull = True
      Me.Columns.Add(m_dcPOEDIEmail)
      m_dcPOEDIInterfaceOut = New DataColumn("POEDIInterfaceOut", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcPOEDIInterfaceOut.AllowDBNull = True
      Me.Columns.Add(m_dcPOEDIInterfaceOut)
      m_dcPOEDIInterfaceIn = New DataColumn("POEDIInterfaceIn", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcPOEDIInterfaceIn.AllowDBNull = True
      Me.Columns.Add(m_dcPOEDIInterfaceIn)
      m_dcPOEDIReferenceReturn = New DataColumn("POEDIReferenceReturn", GetType(System.String), Nothing, MappingType.Element)
      m_dcPOEDIReferenceReturn.AllowDBNull = True
      Me.Columns.Add(m_dcPOEDIReferenceReturn)
      m_dcPOEDIEmailReturn = New DataColumn("POEDIEmailReturn", GetType(System.String), Nothing, MappingType.Element)
      m_dcPOEDIEmailReturn.AllowDBNull = True
      Me.Columns.Add(m_dcPOEDIEmailReturn)
      m_dcFacilityID = New DataColumn("FacilityID", GetType(System.Int32), Nothing, MappingType.Element)
      m_dcFacilityID.AllowDBNull = True
      Me.Columns.Add(m_dcFacilityID)
      ' IsEstimateSupplier is the one Boolean column that allows DBNull, so readers must handle a
      ' missing value as well as True and False.
      m_dcIsEstimateSupplier = New DataColumn("IsEstimateSupplier", GetType(System.Boolean), Nothing, MappingType.Element)
      m_dcIsEstimateSupplier.AllowDBNull = True
      Me.Columns.Add(m_dcIsEstimateSupplier)
    End Sub

    ''' <summary>
    ''' Returns a detached row holding each column's default of DBNull. Set at least the eight
    ''' non-null columns before passing it to AddSupplierRow, otherwise the add fails.
    ''' </summary>
    Public Function NewSupplierRow() As clsDrSMSupplier
      Return CType(Me.NewRow, clsDrSMSupplier)
    End Function

    ''' <summary>
    ''' DataTable.NewRow and the loading paths create rows through this override, which is what
    ''' guarantees every row is a clsDrSMSupplier for the casts in Item and NewSupplierRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New clsDrSMSupplier(builder)
    End Function


#End Region

  End Class

End Class
