' Reads, looks up and deletes rows of the SQL Server Customer table, and defines the typed
' DataTable and DataRow classes that hold those rows in memory. GetRecordLike builds its WHERE
' clause from the names and values of caller-supplied parameters and fills a typed dataset on the
' caller's connection and transaction. The lookups by ID and by name open their own connection
' from the global connection string and return an untyped DataTable. The three Delete overloads
' differ only in who supplies the connection and transaction. The SELECT lists, InitClass and the
' AddCustomerRow value array all name the same 17 columns, so a column change must be made in
' every place.
Option Explicit On
Option Infer Off

Imports System.Data.SqlClient

Partial Friend NotInheritable Class clsDbSMCustomer

#Region " Fill data "

	Friend Shared Function GetRecordLike(scConnection As SqlConnection, stTransaction As SqlTransaction, ParamArray aspParams() As SqlParameter) As clsDsSMCustomer
		Dim dsRecord As clsDsSMCustomer
		Dim strSQLStatement As String
		Dim aslstParamStatement As List(Of String)
		Dim spParameter As SqlParameter

		Try

			' Create WHERE statement.
			aslstParamStatement = New List(Of String)
			' Fill matches result columns to dataset columns by name, so these names must match
			' the columns that InitClass creates.
			strSQLStatement = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix] FROM [Customer]"
			For Each spParameter In aspParams
				' The name is used twice: without its '@' it becomes the bracketed column name,
				' and as it stands it becomes the placeholder. A name without '@' would therefore
				' yield "[Name] LIKE Name", which compares the column with itself.
				If Not spParameter.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParameter.ParameterName)

				ElseIf TypeOf spParameter.Value Is String Then
					aslstParamStatement.Add("[" & spParameter.ParameterName.Trim("@"c) & "] LIKE " & spParameter.ParameterName)

				Else
					aslstParamStatement.Add("[" & spParameter.ParameterName.Trim("@"c) & "] = " & spParameter.ParameterName)

				End If
			Next

			' Add WHERE statement to SQL statement.
			If aslstParamStatement.Count > 0 Then
				strSQLStatement &= " WHERE " & Join(aslstParamStatement.ToArray, " AND ")
			End If

			Using sqlCommand As New SqlCommand(strSQLStatement, scConnection, stTransaction)
				' The caller's SqlParameter objects are attached to this command. They stay in its
				' collection, so the same objects cannot be added to another command unless they
				' are first removed from this one.
				sqlCommand.Parameters.AddRange(aspParams)
				Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
					dsRecord = New clsDsSMCustomer
					' The table name "Customer" makes the rows land in the dataset's Customer
					' table rather than in a new table called "Table".
					sqlDataAdapter.Fill(dsRecord, "Customer")
				End Using
			End Using

		Catch ex As Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			' Any other failure is wrapped, with the original kept as InnerException and its
			' message appended to the new one.
			Throw New ApplicationException("clsDbSMCustomer.GetRecord: Error retrieving data from table ""Customer"": " & ex.Message, ex)

		End Try

		' Reached only when no exception occurred, so dsRecord has always been assigned here.
		Return dsRecord
	End Function

#End Region

#Region " Delete data "

	''' <summary>
	''' This overload owns its connection: it opens a new one, deletes the matching row and disposes
	''' of the connection. The row count from ExecuteNonQuery is discarded, so deleting an ID that
	''' does not exist completes without any error.
	''' </summary>
	Friend Shared Sub Delete(intCustomerID As Integer)

		Try

			Dim strSQLCommand As String
			strSQLCommand = "DELETE FROM [Customer] WHERE [CustomerID] = @CustomerID"

			Using sqlConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				sqlConnection.Open()
				Using sqlCommand As New SqlCommand(strSQLCommand, sqlConnection)
					sqlCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)
					sqlCommand.ExecuteNonQuery()
				End Using
				sqlConnection.Close()
			End Using

		Catch ex As Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.Delete: Error deleting data from table ""Customer"": " & ex.Message, ex)

		End Try

	End Sub

	''' <summary>
	''' Runs on the caller's connection, which must already be open, because ExecuteNonQuery does
	''' not open it. If that connection has a pending local transaction, SqlClient rejects a command
	''' without one, so the transaction overload must be used instead.
	''' </summary>
	Friend Shared Sub Delete(scConnection As SqlConnection, intCustomerID As Integer)

		Try

			Dim strSQLCommand As String
			strSQLCommand = "DELETE FROM [Customer] WHERE [CustomerID] = @CustomerID"

			Using sqlCommand As New SqlCommand(strSQLCommand, scConnection)
				sqlCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.Delete: Error deleting data from table ""Customer"": " & ex.Message, ex)

		End Try

	End Sub

	''' <summary>
	''' The delete is enlisted in the caller's transaction, so it becomes permanent only when the
	''' caller commits and is undone on rollback.
	''' </summary>
	Friend Shared Sub Delete(scConnection As SqlConnection, stTransaction As SqlTransaction, intCustomerID As Integer)

		Try

			Dim strSQLCommand As String
			strSQLCommand = "DELETE FROM [Customer] WHERE [CustomerID] = @CustomerID"

			Using sqlCommand As New SqlCommand(strSQLCommand, scConnection, stTransaction)
				sqlCommand.Parameters.AddWithValue("@CustomerID", intCustomerID)
				sqlCommand.ExecuteNonQuery()
			End Using

		Catch ex As Threading.ThreadAbortException
			Throw

		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.Delete: Error deleting data from table ""Customer"": " & ex.Message, ex)

		End Try

	End Sub

#End Region

#Region " Customer queries "

	''' <summary>
	''' Returns customer which has matchin ID.
	''' </summary>
	''' <param name="intID">Customer ID to search for.</param>
	''' <returns>Data table with resulting customer.</returns>
	Friend Shared Function GetCustomerByID(intID As Integer) As DataTable
		' Returns an untyped DataTable named "Customer", not a clsDtSMCustomer. If no row matches,
		' the table is empty rather than Nothing.
		Dim dtResult As DataTable
		Dim strSQLStatement As String
		Dim aslstParamStatement As List(Of String)

		Try

			' Create WHERE statement.
			aslstParamStatement = New List(Of String)
			' Keep this column list the same as the ones in GetRecordLike and GetCustomerByName.
			strSQLStatement = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]"
			strSQLStatement &= "  FROM [Customer]"
			strSQLStatement &= "  WHERE [CustomerID]=@CustomerID"

			' A new connection is opened here, so this read runs outside any transaction the
			' caller may have open.
			Using sqlConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				sqlConnection.Open()
				Using sqlCommand As New SqlCommand(strSQLStatement, sqlConnection)
					sqlCommand.Parameters.Add(New SqlParameter("@CustomerID", intID))
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						dtResult = New DataTable("Customer")
						sqlDataAdapter.Fill(dtResult)
					End Using
				End Using
				sqlConnection.Close()
			End Using

		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetCustomerByID: Error retrieving data from table ""Customer"": " & ex.Message, ex)

		End Try

		Return dtResult
	End Function

	''' <summary>
	''' Returns customer which has matchin name.
	''' </summary>
	''' <param name="strName">Customer name to search for.</param>
	''' <returns>Data table with resulting customer.</returns>
	Friend Shared Function GetCustomerByName(strName As String) As DataTable
		' Unlike GetRecordLike, this uses exact equality, so wildcards in strName are taken
		' literally. Case sensitivity follows the database collation. Several rows come back if
		' several customers share the name.
		Dim dtResult As DataTable
		Dim strSQLStatement As String
		Dim aslstParamStatement As List(Of String)

		Try

			' Create WHERE statement.
			aslstParamStatement = New List(Of String)
			strSQLStatement = "SELECT [CustomerID], [Name], [CustomerTypeID], [UpdatedOn], [UpdatedBy], [CreatedOn], [CreatedBy], [Version], [System], [ExternalReference], [CurrencyID], [TaxCodeID], [PaymentTermsID], [EDIFileFormat], [EDIReference], [EDIEMail], [EDISubjectHeaderSuffix]"
			strSQLStatement &= "  FROM [Customer]"
			strSQLStatement &= "  WHERE [Name]=@Name"

			Using sqlConnection As New SqlConnection(g_strConnectionStringBrivoRix)
				sqlConnection.Open()
				Using sqlCommand As New SqlCommand(strSQLStatement, sqlConnection)
					sqlCommand.Parameters.Add(New SqlParameter("@Name", strName))
					Using sqlDataAdapter As New SqlDataAdapter(sqlCommand)
						dtResult = New DataTable("Customer")
						sqlDataAdapter.Fill(dtResult)
					End Using
				End Using
				sqlConnection.Close()
			End Using

		Catch ex As Exception
			Throw New ApplicationException("clsDbSMCustomer.GetCustomerByName: Error retrieving data from table ""Customer"": " & ex.Message, ex)

		End Try

		Return dtResult
	End Function

#End Region

#Region " Typed DataTable declaration "

	''' <summary>
	''' Strongly typed table whose rows are clsDrSMCustomer. The cached column fields are filled by
	''' InitClass when a table is built new, and by InitVars after cloning or deserialization.
	''' </summary>
	Friend Class clsDtSMCustomer
		Inherits TypedTableBase(Of clsDrSMCustomer)

		#Region " Member variables "
		''' <summary>
		''' These fields cache the DataColumn objects for direct access. They stay Nothing after the
		''' constructor that takes a DataTable, because it neither creates nor looks up columns.
		''' </summary>
		Private m_dcCustomerID As DataColumn
		Private m_dcName As DataColumn
		Private m_dcCustomerTypeID As DataColumn
		Private m_dcUpdatedOn As DataColumn
		Private m_dcUpdatedBy As DataColumn
		Private m_dcCreatedOn As DataColumn
		Private m_dcCreatedBy As DataColumn
		Private m_dcVersion As DataColumn
		Private m_dcSystem As DataColumn
		Private m_dcExternalReference As DataColumn
		Private m_dcCurrencyID As DataColumn
		Private m_dcTaxCodeID As DataColumn
		Private m_dcPaymentTermsID As DataColumn
		Private m_dcEDIFileFormat As DataColumn
		Private m_dcEDIReference As DataColumn
		Private m_dcEDIEMail As DataColumn
		Private m_dcEDISubjectHeaderSuffix As DataColumn
		#End Region

		#Region " Column properties "
		''' <summary>
		''' The column properties return the cached fields, so they are meaningful only after
		''' InitClass or InitVars has run.
		''' </summary>
		Public ReadOnly Property CustomerIDColumn() As DataColumn
			Get
				Return m_dcCustomerID
			End Get
		End Property
		Public ReadOnly Property NameColumn() As DataColumn
			Get
				Return m_dcName
			End Get
		End Property
		Public ReadOnly Property CustomerTypeIDColumn() As DataColumn
			Get
				Return m_dcCustomerTypeID
			End Get
		End Property
		Public ReadOnly Property UpdatedOnColumn() As DataColumn
			Get
				Return m_dcUpdatedOn
			End Get
		End Property
		Public ReadOnly Property UpdatedByColumn() As DataColumn
			Get
				Return m_dcUpdatedBy
			End Get
		End Property
		Public ReadOnly Property CreatedOnColumn() As DataColumn
			Get
				Return m_dcCreatedOn
			End Get
		End Property
		Public ReadOnly Property CreatedByColumn() As DataColumn
			Get
				Return m_dcCreatedBy
			End Get
		End Property
		Public ReadOnly Property VersionColumn() As DataColumn
			Get
				Return m_dcVersion
			End Get
		End Property
		Public ReadOnly Property SystemColumn() As DataColumn
			Get
				Return m_dcSystem
			End Get
		End Property
		Public ReadOnly Property ExternalReferenceColumn() As DataColumn
			Get
				Return m_dcExternalReference
			End Get
		End Property
		Public ReadOnly Property CurrencyIDColumn() As DataColumn
			Get
				Return m_dcCurrencyID
			End Get
		End Property
		Public ReadOnly Property TaxCodeIDColumn() As DataColumn
			Get
				Return m_dcTaxCodeID
			End Get
		End Property
		Public ReadOnly Property PaymentTermsIDColumn() As DataColumn
			Get
				Return m_dcPaymentTermsID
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
		#End Region

		#Region " Constructors "
		Public Sub New()
			MyBase.New()
			MyBase.TableName = "Customer"
			' BeginInit and EndInit bracket the creation of the columns in InitClass.
			Me.BeginInit()
			Me.InitClass()
			Me.EndInit()
		End Sub
		''' <summary>
		''' Copies only table-level settings and adds no columns. Case sensitivity, locale and
		''' namespace are copied only where they differ from the source's DataSet; otherwise they
		''' are left to whichever DataSet this table joins. The source table must belong to a
		''' DataSet, because its DataSet properties are read.
		''' </summary>
		Friend Sub New(table As DataTable)
			MyBase.New()
			MyBase.TableName = table.TableName
			If table.CaseSensitive <> table.DataSet.CaseSensitive Then
				MyBase.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by culture name, so for example "fi-FI" against "en-US" counts
			' as a difference and the locale is copied.
			If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
				MyBase.Locale = table.Locale
			End If
			If table.Namespace <> table.DataSet.Namespace Then
				MyBase.Namespace = table.Namespace
			End If
			MyBase.Prefix = table.Prefix
			MyBase.MinimumCapacity = table.MinimumCapacity
		End Sub
		Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
			' The base constructor restores the columns from the serialized data, and InitVars
			' then links the cached fields to them by name.
			Me.InitVars()
		End Sub
		#End Region

		#Region " Columns, constraints, properties and collections "
		'''<summary>
		''' Number of rows in the table
		''' </summary>
		Public ReadOnly Property Count() As Integer
			Get
				Return Me.Rows.Count
			End Get
		End Property
		#End Region

		#Region " Indexers "
		''' <summary>
		''' The cast succeeds because NewRowFromBuilder creates every row as clsDrSMCustomer. An
		''' index out of range throws from the Rows collection.
		''' </summary>
		Public Default ReadOnly Property Item(index As Integer) As clsDrSMCustomer
			Get
				Return DirectCast(Me.Rows(index), clsDrSMCustomer)
			End Get
		End Property
		#End Region

		#Region " Events Declarations "
		''' <summary>
		''' These are raised by the OnRow overrides below, each after the matching base event, and
		''' only when a handler is attached.
		''' </summary>
		Public Event CustomerRowChanging As CustomerRowChangeEventHandler
		Public Event CustomerRowChanged As CustomerRowChangeEventHandler
		Public Event CustomerRowDeleting As CustomerRowChangeEventHandler
		Public Event CustomerRowDeleted As CustomerRowChangeEventHandler
		Public Delegate Sub CustomerRowChangeEventHandler(sender As Object, e As clsDtSMCustomerRowChangeEventArgs)

		#End Region

		#Region " Public Methods "
		Public Sub AddCustomerRow(row As clsDrSMCustomer)
			Me.Rows.Add(row)
		End Sub
		Public Function AddCustomerRow(CustomerID As Integer, Name As String, CustomerTypeID As Integer, UpdatedOn As Date, UpdatedBy As String, CreatedOn As Date, CreatedBy As String, Version As Integer, System As Byte, ExternalReference As String, CurrencyID As Integer, TaxCodeID As Integer, PaymentTermsID As Integer, EDIFileFormat As Integer, EDIReference As String, EDIEMail As String, EDISubjectHeaderSuffix As String) As clsDrSMCustomer
			Dim rowclsDrSMCustomer As clsDrSMCustomer = DirectCast(Me.NewRow(), clsDrSMCustomer)
			' ItemArray assigns values by position, so this order must match the order in which
			' InitClass adds the columns. Swapping CurrencyID and TaxCodeID here would store each
			' value in the other's column. Because the parameters are value types, nullable
			' columns cannot be set to DBNull through this overload; use NewCustomerRow for that.
			Dim columnValuesArray() As Object = New Object() {CustomerID, Name, CustomerTypeID, UpdatedOn, UpdatedBy, CreatedOn, CreatedBy, Version, System, ExternalReference, CurrencyID, TaxCodeID, PaymentTermsID, EDIFileFormat, EDIReference, EDIEMail, EDISubjectHeaderSuffix}
			rowclsDrSMCustomer.ItemArray = columnValuesArray
			Me.Rows.Add(rowclsDrSMCustomer)
			Return rowclsDrSMCustomer
		End Function

		Public Overrides Function Clone() As DataTable
			' The base Clone uses CreateInstance to make a clsDtSMCustomer and copies the schema.
			' InitVars then points the cached fields at the clone's own columns, which would
			' otherwise be Nothing.
			Dim cln As clsDtSMCustomer = DirectCast(MyBase.Clone(), clsDtSMCustomer)
			cln.InitVars()
			Return cln
		End Function

		''' <summary>
		''' Called by the base class when it needs a new empty instance, for example in Clone and
		''' Copy.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New clsDtSMCustomer()
		End Function

		''' <summary>
		''' Looks up the columns by name; a name that is missing from the table leaves its field as
		''' Nothing.
		''' </summary>
		Friend Sub InitVars()
			m_dcCustomerID = MyBase.Columns("CustomerID")
			m_dcName = MyBase.Columns("Name")
			m_dcCustomerTypeID = MyBase.Columns("CustomerTypeID")
			m_dcUpdatedOn = MyBase.Columns("UpdatedOn")
			m_dcUpdatedBy = MyBase.Columns("UpdatedBy")
			m_dcCreatedOn = MyBase.Columns("CreatedOn")
			m_dcCreatedBy = MyBase.Columns("CreatedBy")
			m_dcVersion = MyBase.Columns("Version")
			m_dcSystem = MyBase.Columns("System")
			m_dcExternalReference = MyBase.Columns("ExternalReference")
			m_dcCurrencyID = MyBase.Columns("CurrencyID")
			m_dcTaxCodeID = MyBase.Columns("TaxCodeID")
			m_dcPaymentTermsID = MyBase.Columns("PaymentTermsID")
			m_dcEDIFileFormat = MyBase.Columns("EDIFileFormat")
			m_dcEDIReference = MyBase.Columns("EDIReference")
			m_dcEDIEMail = MyBase.Columns("EDIEMail")
			m_dcEDISubjectHeaderSuffix = MyBase.Columns("EDISubjectHeaderSuffix")
		End Sub

		Private Sub InitClass()
			' Only CustomerID, Name, Version and CurrencyID reject DBNull. The order in which
			' columns are added here sets their ItemArray positions.
			m_dcCustomerID = New DataColumn("CustomerID", GetType(Integer), Nothing, MappingType.Element)
			m_dcCustomerID.AllowDBNull = False
			MyBase.Columns.Add(m_dcCustomerID)

			m_dcName = New DataColumn("Name", GetType(String), Nothing, MappingType.Element)
			m_dcName.AllowDBNull = False
			MyBase.Columns.Add(m_dcName)

			m_dcCustomerTypeID = New DataColumn("CustomerTypeID", GetType(Integer), Nothing, MappingType.Element)
			m_dcCustomerTypeID.AllowDBNull = True
			MyBase.Columns.Add(m_dcCustomerTypeID)

			m_dcUpdatedOn = New DataColumn("UpdatedOn", GetType(Date), Nothing, MappingType.Element)
			m_dcUpdatedOn.AllowDBNull = True
			MyBase.Columns.Add(m_dcUpdatedOn)

			m_dcUpdatedBy = New DataColumn("UpdatedBy", GetType(String), Nothing, MappingType.Element)
			m_dcUpdatedBy.AllowDBNull = True
			MyBase.Columns.Add(m_dcUpdatedBy)

			m_dcCreatedOn = New DataColumn("CreatedOn", GetType(Date), Nothing, MappingType.Element)
			m_dcCreatedOn.AllowDBNull = True
			MyBase.Columns.Add(m_dcCreatedOn)

			m_dcCreatedBy = New DataColumn("CreatedBy", GetType(String), Nothing, MappingType.Element)
			m_dcCreatedBy.AllowDBNull = True
			MyBase.Columns.Add(m_dcCreatedBy)

			m_dcVersion = New DataColumn("Version", GetType(Integer), Nothing, MappingType.Element)
			m_dcVersion.AllowDBNull = False
			MyBase.Columns.Add(m_dcVersion)

			m_dcSystem = New DataColumn("System", GetType(Byte), Nothing, MappingType.Element)
			m_dcSystem.AllowDBNull = True
			MyBase.Columns.Add(m_dcSystem)

			m_dcExternalReference = New DataColumn("ExternalReference", GetType(String), Nothing, MappingType.Element)
			m_dcExternalReference.AllowDBNull = True
			MyBase.Columns.Add(m_dcExternalReference)

			m_dcCurrencyID = New DataColumn("CurrencyID", GetType(Integer), Nothing, MappingType.Element)
			m_dcCurrencyID.AllowDBNull = False
			MyBase.Columns.Add(m_dcCurrencyID)

			m_dcTaxCodeID = New DataColumn("TaxCodeID", GetType(Integer), Nothing, MappingType.Element)
			m_dcTaxCodeID.AllowDBNull = True
			MyBase.Columns.Add(m_dcTaxCodeID)

			m_dcPaymentTermsID = New DataColumn("PaymentTermsID", GetType(Integer), Nothing, MappingType.Element)
			m_dcPaymentTermsID.AllowDBNull = True
			MyBase.Columns.Add(m_dcPaymentTermsID)

			m_dcEDIFileFormat = New DataColumn("EDIFileFormat", GetType(Integer), Nothing, MappingType.Element)
			m_dcEDIFileFormat.AllowDBNull = True
			MyBase.Columns.Add(m_dcEDIFileFormat)

			m_dcEDIReference = New DataColumn("EDIReference", GetType(String), Nothing, MappingType.Element)
			m_dcEDIReference.AllowDBNull = True
			MyBase.Columns.Add(m_dcEDIReference)

			m_dcEDIEMail = New DataColumn("EDIEMail", GetType(String), Nothing, MappingType.Element)
			m_dcEDIEMail.AllowDBNull = True
			MyBase.Columns.Add(m_dcEDIEMail)

			m_dcEDISubjectHeaderSuffix = New DataColumn("EDISubjectHeaderSuffix", GetType(String), Nothing, MappingType.Element)
			m_dcEDISubjectHeaderSuffix.AllowDBNull = True
			MyBase.Columns.Add(m_dcEDISubjectHeaderSuffix)

		End Sub
		''' <summary>
		''' The new row is detached; it joins the table only when passed to AddCustomerRow.
		''' </summary>
		Public Function NewCustomerRow() As clsDrSMCustomer
			Return DirectCast(Me.NewRow(), clsDrSMCustomer)
		End Function

		''' <summary>
		''' The table calls this for every new row, which is why each row in the table is a
		''' clsDrSMCustomer.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
			Return New clsDrSMCustomer(builder)
		End Function

		''' <summary>
		''' Tells the base class which row type to use, for example when it builds row arrays.
		''' </summary>
		Protected Overrides Function GetRowType() As System.Type
			Return GetType(clsDrSMCustomer)
		End Function

		''' <summary>
		''' The base event fires first; the typed event then passes the same row, cast to
		''' clsDrSMCustomer, together with the action.
		''' </summary>
		Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			If (Not (CustomerRowChangedEvent) Is Nothing) Then
				RaiseEvent CustomerRowChanged(Me, New clsDtSMCustomerRowChangeEventArgs(DirectCast(e.Row, clsDrSMCustomer), e.Action))
			End If
		End Sub

		Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			If (Not (CustomerRowChangingEvent) Is Nothing) Then
				RaiseEvent CustomerRowChanging(Me, New clsDtSMCustomerRowChangeEventArgs(DirectCast(e.Row, clsDrSMCustomer), e.Action))
			End If
		End Sub

		Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			If (Not (CustomerRowDeletedEvent) Is Nothing) Then
				RaiseEvent CustomerRowDeleted(Me, New clsDtSMCustomerRowChangeEventArgs(DirectCast(e.Row, clsDrSMCustomer), e.Action))
			End If
		End Sub

		''' <summary>
		''' Raised before the row is marked Deleted, while its current values can still be read.
		''' </summary>
		Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			If (Not (CustomerRowDeletingEvent) Is Nothing) Then
				RaiseEvent CustomerRowDeleting(Me, New clsDtSMCustomerRowChangeEventArgs(DirectCast(e.Row, clsDrSMCustomer), e.Action))
			End If
		End Sub

		''' <summary>
		''' Rows.Remove takes the row out at once instead of marking it Deleted, so a later adapter
		''' update will not delete it from the database.
		''' </summary>
		Public Sub RemoveCustomerRow(row As clsDrSMCustomer)
			Me.Rows.Remove(row)
		End Sub
		#End Region

	End Class

#End Region

#Region " Typed DataRow declaration "

	Partial Friend Class clsDrSMCustomer
		Inherits DataRow

		#Region " Member variables "
		''' <summary>
		''' A typed reference to the owning table, set once in the constructor so that row members
		''' need no cast.
		''' </summary>
		Private m_dtCustomer As clsDtSMCustomer

		#End Region

		#Region " Constructors "
		''' <summary>
		''' The builder comes from the table's NewRowFromBuilder. The cast to clsDtSMCustomer holds
		''' only for rows created by that table class.
		''' </summary>
		Friend Sub New(rb As DataRowBuilder)
			MyBase.New(rb)
			Me.m_dtCustomer = DirectCast(Me.Table, clsDtSMCustomer)
		End Sub

		#End Region

	End Class

#End Region

End Class
