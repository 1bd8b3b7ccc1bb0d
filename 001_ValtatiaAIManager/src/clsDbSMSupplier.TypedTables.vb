' Defines the typed supplier table, its typed row class and the event-argument class the table
' uses to announce row changes. The table overrides the four DataTable change hooks so each
' change, pending change, delete and pending delete first runs the base handling and then raises a
' supplier-specific event carrying the row cast to clsDrSMSupplier and the DataRowAction. Each row
' keeps a typed reference to its owning table, set when the row is built, and reads and writes
' every field through that table's column objects. Columns whose getter has a Try/Catch also get
' an Is...Null test and a Set...Null writer, and reading one of them while it holds DBNull throws
' StrongTypingException.
Partial Friend NotInheritable Class clsDbSMSupplier
    Partial Friend Class clsDtSMSupplier
        Inherits TypedTableBase(Of clsDrSMSupplier)

        ''' <summary>
        ''' DataTable calls this to learn its row class, so the row arrays it creates internally
        ''' (for example the result of Select) are typed as clsDrSMSupplier and can be cast to that
        ''' array type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(clsDrSMSupplier)
        End Function

        ''' <summary>
        ''' MyBase runs first, so handlers of the standard RowChanged event see the change before
        ''' handlers of the typed SupplierRowChanged event do.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The CType succeeds only when the changed row is a clsDrSMSupplier; a plain DataRow
            ' in this table would throw InvalidCastException here, after the base event has
            ' already fired.
            RaiseEvent SupplierRowChanged(Me, New clsDtSMSupplierRowChangeEventArgs(CType(e.Row, clsDrSMSupplier), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before the new value is committed; an exception thrown by a RowChanging handler
        ''' (base or typed) propagates to the caller and the proposed change is not applied, which
        ''' makes this the place for validation.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SupplierRowChanging(Me, New clsDtSMSupplierRowChangeEventArgs(CType(e.Row, clsDrSMSupplier), e.Action))
        End Sub

        ''' <summary>
        ''' By this point the row's state is Deleted, so a typed-event handler that reads a current
        ''' value through one of the row properties gets DeletedRowInaccessibleException; only
        ''' original-version values remain readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SupplierRowDeleted(Me, New clsDtSMSupplierRowChangeEventArgs(CType(e.Row, clsDrSMSupplier), e.Action))
        End Sub

        ''' <summary>
        ''' Fires while the row is still readable, so handlers that need the supplier's field values
        ''' must use this event rather than SupplierRowDeleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SupplierRowDeleting(Me, New clsDtSMSupplierRowChangeEventArgs(CType(e.Row, clsDrSMSupplier), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection outright, like Delete followed by
        ''' AcceptChanges, so no Deleted row is left behind for a data adapter to turn into a
        ''' database delete; call Delete on the row instead when the removal must be persisted.
        ''' </summary>
        Public Sub RemoveSupplierRow(ByVal row As clsDrSMSupplier)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Handler signature shared by the four typed row events; e.Row is already typed, so
        ''' handlers need no cast.
        ''' </summary>
        Public Delegate Sub SupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As clsDtSMSupplierRowChangeEventArgs)

    End Class

    ''' <summary>
    ''' Typed row: every property indexes the row by a DataColumn object taken from the owning
    ''' table, not by a column name, so lookups do not depend on name matching.
    ''' </summary>
    Friend Class clsDrSMSupplier
        Inherits DataRow

        ''' <summary>
        ''' Typed view of Me.Table, cached once so each property access avoids a cast; all column
        ''' objects used below come from it.
        ''' </summary>
        Private m_dtSupplier As clsDtSMSupplier

        ''' <summary>
        ''' The DataRowBuilder already links the row to its table, which is why Me.Table is usable
        ''' right after MyBase.New; the CType throws InvalidCastException if that table is not a
        ''' clsDtSMSupplier.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_dtSupplier = CType(Me.Table, clsDtSMSupplier)
        End Sub

        Public Property SupplierID() As Integer
            Get
                ' No Try/Catch here, so a DBNull in this column surfaces as a plain
                ' InvalidCastException rather than StrongTypingException; the same holds for Name,
                ' CurrencyID, System, SystemKey, Version, IsMill and IsTransport.
                Return CType(Me(Me.m_dtSupplier.SupplierIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.SupplierIDColumn) = Value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return CType(Me(Me.m_dtSupplier.NameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.NameColumn) = Value
            End Set
        End Property

        Public Property SupplierTypeID() As Integer
            Get
                ' Nullable column: a caller should test IsSupplierTypeIDNull first. For a row
                ' whose SupplierTypeID holds DBNull, IsSupplierTypeIDNull returns True and this
                ' getter throws StrongTypingException with the InvalidCastException as its inner
                ' exception.
                Try
                    Return CType(Me(Me.m_dtSupplier.SupplierTypeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'SupplierTypeID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' Passing Nothing from VB stores 0, not DBNull, because Nothing converts to the
                ' Integer default; SetSupplierTypeIDNull is the only way to store DBNull through
                ' this class.
                Me(Me.m_dtSupplier.SupplierTypeIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' DataRow.IsNull reads the current version of the column; this check does not throw, so it
        ''' is the safe guard before reading the property.
        ''' </summary>
        Public Function IsSupplierTypeIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.SupplierTypeIDColumn)
        End Function

        Public Sub SetSupplierTypeIDNull()
            ' Global. is needed because the row has its own member named System, which would
            ' otherwise hide the System namespace inside this class; the same applies to every
            ' Set...Null method below.
            Me(Me.m_dtSupplier.SupplierTypeIDColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Required-style column like SupplierID: no Is/Set...Null pair exists, so the class gives
        ''' no typed way to clear it.
        ''' </summary>
        Public Property CurrencyID() As Integer
            Get
                Return CType(Me(Me.m_dtSupplier.CurrencyIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.CurrencyIDColumn) = Value
            End Set
        End Property

        Public Property ExternalReference() As String
            Get
                Try
                    ' Reading DBNull through CType to String throws InvalidCastException, which
                    ' the Catch rewraps; an empty string is a stored value, not a null, and is
                    ' returned normally.
                    Return CType(Me(Me.m_dtSupplier.ExternalReferenceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ExternalReference' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.ExternalReferenceColumn) = Value
            End Set
        End Property

        Public Function IsExternalReferenceNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.ExternalReferenceColumn)
        End Function

        Public Sub SetExternalReferenceNull()
            ' After this call IsExternalReferenceNull returns True and the ExternalReference
            ' getter throws until a new string is assigned.
            Me(Me.m_dtSupplier.ExternalReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property TaxCodeID() As Integer
            Get
                Try
                    ' Same nullable pattern as SupplierTypeID: check IsTaxCodeIDNull first, since
                    ' a DBNull value throws here instead of returning 0.
                    Return CType(Me(Me.m_dtSupplier.TaxCodeIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'TaxCodeID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.TaxCodeIDColumn) = Value
            End Set
        End Property

        Public Function IsTaxCodeIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.TaxCodeIDColumn)
        End Function

        Public Sub SetTaxCodeIDNull()
            Me(Me.m_dtSupplier.TaxCodeIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property CreatedBy() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.CreatedByColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CreatedBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.CreatedByColumn) = Value
            End Set
        End Property

        Public Function IsCreatedByNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.CreatedByColumn)
        End Function

        Public Sub SetCreatedByNull()
            Me(Me.m_dtSupplier.CreatedByColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property CreatedOn() As Date
            Get
                Try
                    ' Date and DateTime are the same type in VB, so this cast does no conversion
                    ' beyond unboxing a stored DateTime; a DBNull value throws and is rewrapped
                    ' below.
                    Return CType(Me(Me.m_dtSupplier.CreatedOnColumn), DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CreatedOn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_dtSupplier.CreatedOnColumn) = Value
            End Set
        End Property

        Public Function IsCreatedOnNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.CreatedOnColumn)
        End Function

        Public Sub SetCreatedOnNull()
            Me(Me.m_dtSupplier.CreatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property UpdatedBy() As String
            Get
                Try
                    ' UpdatedBy and UpdatedOn follow the same nullable pattern as CreatedBy and
                    ' CreatedOn, each with its own Is/Set...Null pair.
                    Return CType(Me(Me.m_dtSupplier.UpdatedByColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UpdatedBy' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.UpdatedByColumn) = Value
            End Set
        End Property

        Public Function IsUpdatedByNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.UpdatedByColumn)
        End Function

        Public Sub SetUpdatedByNull()
            Me(Me.m_dtSupplier.UpdatedByColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property UpdatedOn() As Date
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.UpdatedOnColumn), DateTime)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'UpdatedOn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_dtSupplier.UpdatedOnColumn) = Value
            End Set
        End Property

        Public Function IsUpdatedOnNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.UpdatedOnColumn)
        End Function

        Public Sub SetUpdatedOnNull()
            Me(Me.m_dtSupplier.UpdatedOnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property System() As Byte
            Get
                ' The property name System is what forces the Global.System qualification
                ' elsewhere in this class; renaming it would let those references be written
                ' without Global.
                Return CType(Me(Me.m_dtSupplier.SystemColumn), Byte)
            End Get
            Set(ByVal Value As Byte)
                ' The setter takes a Byte, so values outside 0 to 255 cannot reach this column
                ' through the typed property.
                Me(Me.m_dtSupplier.SystemColumn) = Value
            End Set
        End Property

        Public Property SystemKey() As Byte
            Get
                Return CType(Me(Me.m_dtSupplier.SystemKeyColumn), Byte)
            End Get
            Set(ByVal Value As Byte)
                Me(Me.m_dtSupplier.SystemKeyColumn) = Value
            End Set
        End Property

        Public Property Version() As Integer
            Get
                ' Not guarded: a DBNull Version throws InvalidCastException directly, with no
                ' Is/Set...Null pair to test or clear it.
                Return CType(Me(Me.m_dtSupplier.VersionColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.VersionColumn) = Value
            End Set
        End Property

        Public Property PaymentTermsID() As Integer
            Get
                Try
                    ' Same nullable pattern: a DBNull PaymentTermsID throws StrongTypingException,
                    ' so callers check IsPaymentTermsIDNull first.
                    Return CType(Me(Me.m_dtSupplier.PaymentTermsIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'PaymentTermsID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.PaymentTermsIDColumn) = Value
            End Set
        End Property

        Public Function IsPaymentTermsIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.PaymentTermsIDColumn)
        End Function

        Public Sub SetPaymentTermsIDNull()
            Me(Me.m_dtSupplier.PaymentTermsIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property IsMill() As Boolean
            Get
                ' VB CType converts the stored object to Boolean; with no Try/Catch, a DBNull in
                ' IsMill or IsTransport throws InvalidCastException to the caller.
                Return CType(Me(Me.m_dtSupplier.IsMillColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_dtSupplier.IsMillColumn) = Value
            End Set
        End Property

        Public Property IsTransport() As Boolean
            Get
                Return CType(Me(Me.m_dtSupplier.IsTransportColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_dtSupplier.IsTransportColumn) = Value
            End Set
        End Property

        Public Property EDIFileFormat() As Integer
            Get
                Try
                    ' EDIFileFormat is stored as a plain Integer; this class gives its values no
                    ' meaning and only guards the DBNull case.
                    Return CType(Me(Me.m_dtSupplier.EDIFileFormatColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EDIFileFormat' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.EDIFileFormatColumn) = Value
            End Set
        End Property

        Public Function IsEDIFileFormatNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.EDIFileFormatColumn)
        End Function

        Public Sub SetEDIFileFormatNull()
            Me(Me.m_dtSupplier.EDIFileFormatColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property EDIReference() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.EDIReferenceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EDIReference' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.EDIReferenceColumn) = Value
            End Set
        End Property

        Public Function IsEDIReferenceNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.EDIReferenceColumn)
        End Function

        Public Sub SetEDIReferenceNull()
            Me(Me.m_dtSupplier.EDIReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property EDIEMail() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.EDIEMailColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'EDIEMail' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.EDIEMailColumn) = Value
            End Set
        End Property

        Public Function IsEDIEMailNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.EDIEMailColumn)
        End Function

        Public Sub SetEDIEMailNull()
            Me(Me.m_dtSupplier.EDIEMailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property EDISubjectHeaderSuffix() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.EDISubjectHeaderSuffixColumn), String)
                Catch e As InvalidCastException
                    ' The message is split across two source lines but joined by the & operator
                    ' into a single string.
                    Throw New StrongTypingException("The value for column 'EDISubjectHeaderSuffix' in table 'dtDataTable' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.EDISubjectHeaderSuffixColumn) = Value
            End Set
        End Property

        Public Function IsEDISubjectHeaderSuffixNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.EDISubjectHeaderSuffixColumn)
        End Function

        Public Sub SetEDISubjectHeaderSuffixNull()
            Me(Me.m_dtSupplier.EDISubjectHeaderSuffixColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property RollRefReference() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.RollRefReferenceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RollRefReference' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.RollRefReferenceColumn) = Value
            End Set
        End Property

        Public Function IsRollRefReferenceNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.RollRefReferenceColumn)
        End Function

        Public Sub SetRollRefReferenceNull()
            Me(Me.m_dtSupplier.RollRefReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property RollRefEDIEmail() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.RollRefEDIEmailColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RollRefEDIEmail' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.RollRefEDIEmailColumn) = Value
            End Set
        End Property

        Public Function IsRollRefEDIEmailNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.RollRefEDIEmailColumn)
        End Function

        Public Sub SetRollRefEDIEmailNull()
            Me(Me.m_dtSupplier.RollRefEDIEmailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property RollReferenceInterface() As Integer
            Get
                Try
                    ' As with the other guarded Integer columns, reading DBNull here throws
                    ' StrongTypingException rather than returning 0, so callers test
                    ' IsRollReferenceInterfaceNull first.
                    Return CType(Me(Me.m_dtSupplier.RollReferenceInterfaceColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RollReferenceInterface' in table 'dtDataTable' is DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.RollReferenceInterfaceColumn) = Value
            End Set
        End Property

        Public Function IsRollReferenceInterfaceNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.RollReferenceInterfaceColumn)
        End Function

        Public Sub SetRollReferenceInterfaceNull()
            Me(Me.m_dtSupplier.RollReferenceInterfaceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property POEDIReference() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.POEDIReferenceColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'POEDIReference' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.POEDIReferenceColumn) = Value
            End Set
        End Property

        Public Function IsPOEDIReferenceNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.POEDIReferenceColumn)
        End Function

        Public Sub SetPOEDIReferenceNull()
            Me(Me.m_dtSupplier.POEDIReferenceColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property POEDIEmail() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.POEDIEmailColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'POEDIEmail' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.POEDIEmailColumn) = Value
            End Set
        End Property

        Public Function IsPOEDIEmailNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.POEDIEmailColumn)
        End Function

        Public Sub SetPOEDIEmailNull()
            Me(Me.m_dtSupplier.POEDIEmailColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property POEDIInterfaceOut() As Integer
            Get
                Try
                    ' POEDIInterfaceOut and POEDIInterfaceIn are separate nullable columns, each
                    ' needing its own null check before reading.
                    Return CType(Me(Me.m_dtSupplier.POEDIInterfaceOutColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'POEDIInterfaceOut' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.POEDIInterfaceOutColumn) = Value
            End Set
        End Property

        Public Function IsPOEDIInterfaceOutNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.POEDIInterfaceOutColumn)
        End Function

        Public Sub SetPOEDIInterfaceOutNull()
            Me(Me.m_dtSupplier.POEDIInterfaceOutColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property POEDIInterfaceIn() As Integer
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.POEDIInterfaceInColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'POEDIInterfaceIn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.POEDIInterfaceInColumn) = Value
            End Set
        End Property

        Public Function IsPOEDIInterfaceInNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.POEDIInterfaceInColumn)
        End Function

        Public Sub SetPOEDIInterfaceInNull()
            Me(Me.m_dtSupplier.POEDIInterfaceInColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property POEDIReferenceReturn() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.POEDIReferenceReturnColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'POEDIReferenceReturn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.POEDIReferenceReturnColumn) = Value
            End Set
        End Property

        Public Function IsPOEDIReferenceReturnNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.POEDIReferenceReturnColumn)
        End Function

        Public Sub SetPOEDIReferenceReturnNull()
            Me(Me.m_dtSupplier.POEDIReferenceReturnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property POEDIEmailReturn() As String
            Get
                Try
                    Return CType(Me(Me.m_dtSupplier.POEDIEmailReturnColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'POEDIEmailReturn' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.m_dtSupplier.POEDIEmailReturnColumn) = Value
            End Set
        End Property

        Public Function IsPOEDIEmailReturnNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.POEDIEmailReturnColumn)
        End Function

        Public Sub SetPOEDIEmailReturnNull()
            Me(Me.m_dtSupplier.POEDIEmailReturnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property FacilityID() As Integer
            Get
                Try
                    ' Same nullable pattern as SupplierTypeID: check IsFacilityIDNull before
                    ' reading, since DBNull throws here.
                    Return CType(Me(Me.m_dtSupplier.FacilityIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'FacilityID' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_dtSupplier.FacilityIDColumn) = Value
            End Set
        End Property

        Public Function IsFacilityIDNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.FacilityIDColumn)
        End Function

        Public Sub SetFacilityIDNull()
            Me(Me.m_dtSupplier.FacilityIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Property IsEstimateSupplier() As Boolean
            Get
                Try
                    ' Unlike IsMill and IsTransport, this Boolean column is guarded, so it has
                    ' three states: True, False or DBNull; a DBNull value throws
                    ' StrongTypingException here instead of reading as False.
                    Return CType(Me(Me.m_dtSupplier.IsEstimateSupplierColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'IsEstimateSupplier' in table 'dtDataTable' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_dtSupplier.IsEstimateSupplierColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The doubled Is comes from the property name IsEstimateSupplier plus the Is...Null naming
        ''' pattern; it returns True only when the column holds DBNull, not when it holds False.
        ''' </summary>
        Public Function IsIsEstimateSupplierNull() As Boolean
            Return Me.IsNull(Me.m_dtSupplier.IsEstimateSupplierColumn)
        End Function

        Public Sub SetIsEstimateSupplierNull()
            Me(Me.m_dtSupplier.IsEstimateSupplierColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Carries a typed row and its DataRowAction to the typed table events; both values are fixed
    ''' at construction and exposed read-only.
    ''' </summary>
    Friend Class clsDtSMSupplierRowChangeEventArgs
        Inherits System.EventArgs

        ''' <summary>
        ''' Set only by the constructor; it refers to the same row object the table reported, so
        ''' changes made through it affect the live row.
        ''' </summary>
        Private eventRow As clsDrSMSupplier

        ''' <summary>
        ''' The action copied from the DataRowChangeEventArgs the table received, for example Add,
        ''' Change or Delete.
        ''' </summary>
        Private eventAction As DataRowAction

        ''' <summary>
        ''' The table builds one instance per event, passing e.Row already cast and e.Action
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal row As clsDrSMSupplier, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As clsDrSMSupplier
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
