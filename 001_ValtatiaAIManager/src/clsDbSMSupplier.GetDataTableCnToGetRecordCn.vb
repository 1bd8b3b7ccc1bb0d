#Region "Imports"

Imports System
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

#End Region

Partial Friend NotInheritable Class clsDbSMSupplier

	''' <summary>
	''' Fills a clsDtSMSupplier with the suppliers that match all given parameters, joined with
	''' AND. String values use LIKE and all other values use =. Every member of this class is
	''' Shared and works on a connection the caller supplies for each call.
	''' </summary>
	Friend Shared Function GetDataTableLike( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSupplier

		Try

			' The same 31-column list is repeated in all thirteen query methods of this class.
			' Adding, removing or renaming a column in [Supplier] means editing every copy, or
			' the methods will return different columns.
			Dim strSQL As String
			Dim arrWhere As New List(Of String)

			'	Build select statement
			strSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"
			'	Build WHERE clause
			For Each spParam In aspParams
				' Each parameter name doubles as a column name in [Supplier], so it must begin
				' with "@". A name that fails is reported through the outer Catch, wrapped in
				' another ApplicationException.
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					' Trim removes "@" from both ends, so "@Name" names the column [Name].
					' String values are compared with LIKE, so the caller puts any wildcards
					' (% or _) into the value itself. Example: "@Name" = "Ab%" and "@IsMill" =
					' True give "WHERE [Name] LIKE @Name AND [IsMill] = @IsMill", which
					' returns mill suppliers whose name starts with "Ab".
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					' Any value that is not a String, including Nothing and DBNull, gets an
					' equality test instead of LIKE.
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			' With no parameters there is no WHERE clause and every supplier row comes back.
			' The leading space is needed because the SELECT text ends directly after
			' [Supplier].
			If arrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(arrWhere.ToArray(), " AND ")
			End If

			' AddRange attaches the caller's own SqlParameter objects to this command.
			' SqlClient refuses to add a parameter that already belongs to another command's
			' collection, so each call needs fresh parameter objects. Fill opens the
			' connection if it is closed and closes it again afterwards, and an already open
			' connection is left open.
			Using scmSelect As New SqlCommand(strSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddRange(aspParams)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Table
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Table
					Dim dt As New clsDtSMSupplier

					'	Fill the Data Table
					sdaSupplier.Fill(dt)

					'	Return the Data Table
					Return dt

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			' Rethrown as is, so a thread abort is not turned into an ApplicationException
			' that looks like a data error.
			Throw

		Catch ex As Exception

			' Every other failure, including the validation errors thrown above, reaches the
			' caller as an ApplicationException with the original exception as InnerException.
			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Same filtering as GetDataTableLike, followed by an ORDER BY built from the caller's sort
	''' list once ValidateOrderBy accepts it.
	''' </summary>
	Friend Shared Function GetDataTableLikeSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams() As SqlParameter) As clsDtSMSupplier

		Try

			Dim strSQL As String
			Dim arrWhere As New List(Of String)

			'	Build select statement
			strSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"
			'	Build WHERE clause
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			If arrWhere.Count > 0 Then
				strSQL &= " WHERE " & Join(arrWhere.ToArray(), " AND ")
			End If
			' The sort list goes into the SQL as text, not as a parameter, because a parameter
			' would be a value and not a column name. ValidateOrderBy is the only check
			' applied to it.
			strSQL &= " ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scmSelect As New SqlCommand(strSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddRange(aspParams)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Table
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Table
					Dim dt As New clsDtSMSupplier

					'	Fill the Data Table
					sdaSupplier.Fill(dt)

					'	Return the Data Table
					Return dt

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Returns the rows whose SupplierID equals the given number. The table comes back empty,
	''' not Nothing, when no row matches.
	''' </summary>
	Friend Shared Function GetDataTable( _
			ByVal scConnection As SqlConnection, _
			ByVal intSupplierID As Integer _
			) As clsDtSMSupplier

		Try

			Dim strSQL As String

			'	Build select statement
			strSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID"

			Using scmSelect As New SqlCommand(strSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddWithValue("@SupplierID", intSupplierID)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Table
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Table
					Dim dt As New clsDtSMSupplier

					'	Fill the Data Table
					sdaSupplier.Fill(dt)

					'	Return the Data Table
					Return dt

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Same as GetDataTable by supplier number, with the validated sort list appended after the
	''' WHERE clause.
	''' </summary>
	Friend Shared Function GetDataTableSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal intSupplierID As Integer _
			) As clsDtSMSupplier

		Try

			Dim strSQL As String

			'	Build select statement
			strSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID " & _
				"ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scmSelect As New SqlCommand(strSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddWithValue("@SupplierID", intSupplierID)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Table
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Table
					Dim dt As New clsDtSMSupplier

					'	Fill the Data Table
					sdaSupplier.Fill(dt)

					'	Return the Data Table
					Return dt

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataTable: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Fills a clsDsSMSupplier with every supplier row, unfiltered and unsorted.
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection) As clsDsSMSupplier

		Try

			Dim stSQL As String

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"

			' Fill with a table name puts the rows into the data set's table called
			' "Supplier", and adds a table of that name if the data set has none.
			Using scmSelect As New SqlCommand(stSQL, scConnection)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier()

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Every supplier row, ordered by the validated sort list.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection) As clsDsSMSupplier

		Try

			Dim strSQL As String

			'	Build select statement
			strSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scmSelect As New SqlCommand(strSQL, scConnection)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier()

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Unlike GetDataSetLike, every parameter is matched with =, strings included, so % and _
	''' in a value are compared as plain characters.
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams() As SqlParameter _
			) As clsDsSMSupplier

		Try

			Dim stSQL As String
			Dim arrWhere As New List(Of String)

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"
			'	Build WHERE clause
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				' There is no LIKE branch here: this overload always builds an equality test,
				' whatever the value's type.
				arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next
			If arrWhere.Count > 0 Then
				stSQL &= " WHERE " & Join(arrWhere.ToArray(), " AND ")
			End If

			Using scmSelect As New SqlCommand(stSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddRange(aspParams)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Equality filtering as in the GetDataSet overload above, followed by the validated sort
	''' list.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams() As SqlParameter _
			) As clsDsSMSupplier

		Try

			Dim stSQL As String
			Dim arrWhere As New List(Of String)

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"
			'	Build WHERE clause
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
			Next
			If arrWhere.Count > 0 Then
				stSQL &= " WHERE " & Join(arrWhere.ToArray(), " AND ")
			End If
			stSQL &= " ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scmSelect As New SqlCommand(stSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddRange(aspParams)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Data set counterpart of GetDataTableLike, with the same LIKE-for-strings rule and the
	''' same empty-parameter behaviour.
	''' </summary>
	Friend Shared Function GetDataSetLike( _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams() As SqlParameter _
			) As clsDsSMSupplier

		Try

			Dim stSQL As String
			Dim arrWhere As New List(Of String)

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"
			'	Build WHERE clause
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			If arrWhere.Count > 0 Then
				stSQL &= " WHERE " & Join(arrWhere.ToArray(), " AND ")
			End If

			Using scmSelect As New SqlCommand(stSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddRange(aspParams)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Data set counterpart of GetDataTableLikeSort.
	''' </summary>
	Friend Shared Function GetDataSetLikeSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal ParamArray aspParams() As SqlParameter _
			) As clsDsSMSupplier

		Try

			Dim stSQL As String
			Dim arrWhere As New List(Of String)

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier]"
			'	Build WHERE clause
			For Each spParam In aspParams
				If Not spParam.ParameterName.StartsWith("@") Then
					Throw New ApplicationException("Parameter name missing leading '@'. Parameter: " & spParam.ParameterName)
				End If
				If TypeOf spParam.Value Is String Then
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] LIKE " & spParam.ParameterName)
				Else
					arrWhere.Add("[" & spParam.ParameterName.Trim(New Char() {"@"c}) & "] = " & spParam.ParameterName)
				End If
			Next
			If arrWhere.Count > 0 Then
				stSQL &= " WHERE " & Join(arrWhere.ToArray(), " AND ")
			End If
			stSQL &= " ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scmSelect As New SqlCommand(stSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddRange(aspParams)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Data set form of the lookup by supplier number. The "Supplier" table is empty when no
	''' row matches.
	''' </summary>
	Friend Shared Function GetDataSet( _
			ByVal scConnection As SqlConnection, _
			ByVal intSupplierID As Integer _
			) As clsDsSMSupplier

		Try

			Dim stSQL As String

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID"

			Using scmSelect As New SqlCommand(stSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddWithValue("@SupplierID", intSupplierID)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Lookup by supplier number, with the validated sort list appended after the WHERE clause.
	''' </summary>
	Friend Shared Function GetDataSetSort( _
			ByVal strOrderBy As String, _
			ByVal scConnection As SqlConnection, _
			ByVal intSupplierID As Integer _
			) As clsDsSMSupplier

		Try

			Dim stSQL As String

			'	Build select statement
			stSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID " & _
				"ORDER BY " & ValidateOrderBy(strOrderBy)

			Using scmSelect As New SqlCommand(stSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddWithValue("@SupplierID", intSupplierID)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException

			Throw

		Catch ex As Exception

			Throw New ApplicationException( _
				"clsDbSMSupplier.GetDataSet: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)

		End Try

	End Function

	''' <summary>
	''' Runs the same query and returns the same kind of data set as GetDataSet by supplier
	''' number. Only the method name in the error message differs.
	''' </summary>
	Friend Shared Function GetRecord( _
			ByVal scConnection As SqlConnection, _
			ByVal intSupplierID As Integer _
			) As clsDsSMSupplier

		Try

			Dim strSQL As String

			'	Build select statement
			strSQL = "SELECT [SupplierID], [Name], " & _
				"[SupplierTypeID], [CurrencyID], [ExternalReference], " & _
				"[TaxCodeID], [CreatedBy], [CreatedOn], " & _
				"[UpdatedBy], [UpdatedOn], [System], " & _
				"[SystemKey], [Version], [PaymentTermsID], [IsMill], " & _
				"[IsTransport], [EDIFileFormat], [EDIReference], " & _
				"[EDIEMail], [EDISubjectHeaderSuffix], [RollRefReference], " & _
				"[RollRefEDIEmail], [RollReferenceInterface], " & _
				"[POEDIReference], [POEDIEmail], [POEDIInterfaceOut], " & _
				"[POEDIInterfaceIn], [POEDIReferenceReturn], " & _
				"[POEDIEmailReturn], [FacilityID], " & _
				"[IsEstimateSupplier] " & _
				"FROM [Supplier] " & _
				"WHERE [SupplierID] = @SupplierID"

			Using scmSelect As New SqlCommand(strSQL, scConnection)

				'	Add parameters
				scmSelect.Parameters.AddWithValue("@SupplierID", intSupplierID)

				' Define the Data Adapter (which goes to the database,
				' gets the data requested by the SQL command and puts
				' it into the Data Set
				Using sdaSupplier As New SqlDataAdapter(scmSelect)

					'	Declare Data Set
					Dim ds As New clsDsSMSupplier

					' Fill the Data Set with all records, naming the table
					' Supplier
					sdaSupplier.Fill(ds, "Supplier")

					'	Return the Data Set
					Return ds

				End Using

			End Using

		Catch exThreadAbort As Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException( _
				"clsDbSMSupplier.GetRecord: Error retrieving data from table ""Supplier"": " & _
				ex.Message, ex)
		End Try

	End Function

	'	Allow only column names, brackets, dots, commas and spaces (ASC/DESC) in an ORDER BY list
	Private Shared Function ValidateOrderBy(ByVal strOrderBy As String) As String

		' Nothing skips the check and comes back unchanged, and an empty string also passes
		' because the pattern allows zero characters. Any other text may hold only word
		' characters, whitespace, square brackets, dots and commas. So "[Name] DESC,
		' SupplierID" passes, while a semicolon, quote, dash or parenthesis is refused, which
		' also rules out function calls and expressions in the sort list.
		If strOrderBy IsNot Nothing AndAlso Not Regex.IsMatch(strOrderBy, "^[\w\s\[\]\.,]*$") Then
			' This is thrown inside each caller's Try block, so the caller receives it wrapped
			' in a second ApplicationException, with this one as the InnerException.
			Throw New ApplicationException("Invalid ORDER BY clause: " & strOrderBy)
		End If
		Return strOrderBy

	End Function

End Class
