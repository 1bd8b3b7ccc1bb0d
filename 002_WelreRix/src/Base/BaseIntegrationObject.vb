Imports System.IO
Imports System.Reflection
Imports System.Xml

Namespace Base

''' <summary>
''' Base of every integration handler. XML coming in is validated against the object's XSD, read
''' into a DataSet and handed to the ERP business object; what the business object returns goes
''' back out as XML.
''' </summary>
Public Class BaseIntegrationObject

#Region " Nested Types "

    ''' <summary>
    ''' A data relation between the object's tables. Parent and child columns pair by position.
    ''' </summary>
    Public Class Relation
        Public Name As String
        Public ParentColumns As New List(Of RelationColumn)
        Public ChildColumns As New List(Of RelationColumn)

        Public Sub New(ByVal Name As String)
            Me.Name = Name
        End Sub
    End Class

    Public Class RelationColumn
        Public TableName As String
        Public ColumnName As String

        Public Sub New(ByVal TableName As String, ByVal ColumnName As String)
            Me.TableName = TableName
            Me.ColumnName = ColumnName
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a lookup list name with the XPath of the element whose value comes from that list.
    ''' </summary>
    Public Class LookupColumn
        Public LookupName As String
        Public NodeName As String

        Public Sub New(ByVal LookupName As String, ByVal NodeName As String)
            Me.LookupName = LookupName
            Me.NodeName = NodeName
        End Sub
    End Class

#End Region

    ''' <summary>
    ''' The ERP business object, created when BusinessObjectType is set.
    ''' </summary>
    Protected mBusinessObject As ACELibrary.Base.BaseBusinessObject
    Private mBusinessObjectType As Type
    Private mRelations As New List(Of Relation)
    Private mLookupColumns As New List(Of LookupColumn)
    Private mXSDSchemaFileName As String = ""

    ''' <summary>
    ''' The meta table that business objects add to their DataSets with column defaults
    ''' (TableName, ColumnName, DefaultValue).
    ''' </summary>
    Private Const MetaTableName As String = "MetaData"

#Region " Properties "

    ''' <summary>
    ''' Setting the type creates the business object with the connection's ERP user and connection
    ''' string, and points XSDSchemaFileName at this class's schema: the folder named after the
    ''' class's namespace beside the assembly, e.g. Customers\Customer.xsd.
    ''' </summary>
    Public Property BusinessObjectType As Type
        Get
            Return mBusinessObjectType
        End Get
        Set(value As Type)
            mBusinessObjectType = value
            mBusinessObject = CType(Activator.CreateInstance(value, Connection.BrivoRixUserName, Connection.ConnectionString), ACELibrary.Base.BaseBusinessObject)
            Dim folder As String = Me.GetType().Namespace.Substring(Me.GetType().Namespace.IndexOf("."c) + 1)
            mXSDSchemaFileName = Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), folder, Me.GetType().Name & ".xsd")
        End Set
    End Property

    Public Property XSDSchemaFileName As String
        Get
            Return mXSDSchemaFileName
        End Get
        Set(value As String)
            mXSDSchemaFileName = value
        End Set
    End Property

    Protected ReadOnly Property Relations As List(Of Relation)
        Get
            Return mRelations
        End Get
    End Property

    Protected ReadOnly Property LookupColumns As List(Of LookupColumn)
        Get
            Return mLookupColumns
        End Get
    End Property

#End Region

#Region " Validation and DataSet Helpers "

    ''' <summary>
    ''' Checks the document against XSDSchemaFileName. Returns True or throws with every
    ''' validation message.
    ''' </summary>
    Public Function Validate(ByVal xmlDocument As XmlDocument) As Boolean
        Dim validationMessages As String = ""
        Return New [Shared].XML().Validate(xmlDocument.OuterXml, XSDSchemaFileName, validationMessages)
    End Function

    ''' <summary>
    ''' Adds each declared relation whose tables and columns are all in the DataSet. Constraints
    ''' are not created, so rows without a parent still load.
    ''' </summary>
    Protected Sub ApplyDataRelations(ByVal ds As DataSet)
        If ds Is Nothing Then Return
        For Each rel As Relation In mRelations
            If rel.ChildColumns.Count = 0 OrElse rel.ChildColumns.Count <> rel.ParentColumns.Count OrElse ds.Relations.Contains(rel.Name) Then Continue For
            Dim parentColumns As New List(Of DataColumn)
            Dim childColumns As New List(Of DataColumn)
            For i As Integer = 0 To rel.ParentColumns.Count - 1
                Dim parent As DataColumn = FindColumn(ds, rel.ParentColumns(i))
                Dim child As DataColumn = FindColumn(ds, rel.ChildColumns(i))
                If parent Is Nothing OrElse child Is Nothing OrElse parent.DataType IsNot child.DataType Then Continue For
                parentColumns.Add(parent)
                childColumns.Add(child)
            Next
            If parentColumns.Count = rel.ParentColumns.Count Then
                ds.Relations.Add(rel.Name, parentColumns.ToArray, childColumns.ToArray, False)
            End If
        Next
    End Sub

    Private Function FindColumn(ByVal ds As DataSet, ByVal column As RelationColumn) As DataColumn
        If Not ds.Tables.Contains(column.TableName) Then Return Nothing
        If Not ds.Tables(column.TableName).Columns.Contains(column.ColumnName) Then Return Nothing
        Return ds.Tables(column.TableName).Columns(column.ColumnName)
    End Function

    ''' <summary>
    ''' Copies the defaults of the business object's meta table onto the matching columns, so new
    ''' rows start with them.
    ''' </summary>
    Protected Sub ApplyMetaDataDefaults(ByVal ds As DataSet)
        If ds Is Nothing OrElse Not ds.Tables.Contains(MetaTableName) Then Return
        For Each row As DataRow In ds.Tables(MetaTableName).Rows
            Dim tableName As String = CStr(row("TableName"))
            Dim columnName As String = CStr(row("ColumnName"))
            If ds.Tables.Contains(tableName) AndAlso ds.Tables(tableName).Columns.Contains(columnName) AndAlso Not IsDBNull(row("DefaultValue")) Then
                Dim column As DataColumn = ds.Tables(tableName).Columns(columnName)
                column.DefaultValue = Convert.ChangeType(row("DefaultValue"), column.DataType, Globalization.CultureInfo.InvariantCulture)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the meta table out so that only the object's own tables are returned.
    ''' </summary>
    Protected Sub RemoveMetaTables(ByVal ds As DataSet)
        If ds Is Nothing Then Return
        If ds.Tables.Contains(MetaTableName) Then ds.Tables.Remove(MetaTableName)
    End Sub

    Private Function ToXml(ByVal ds As DataSet) As XmlDocument
        Dim xmlDocument As New XmlDocument
        xmlDocument.LoadXml(ds.GetXml)
        Return xmlDocument
    End Function

    Private Function ToDataSet(ByVal xmlDocument As XmlDocument) As DataSet
        Dim ds As New DataSet
        ds.ReadXml(New StringReader(xmlDocument.InnerXml))
        Return ds
    End Function

#End Region

#Region " Read "

    Public Overridable Function GetByID(ByVal BusinessObjectID As Integer) As XmlDocument
        Dim ds As DataSet = mBusinessObject.GetByID(BusinessObjectID)
        ApplyDataRelations(ds)
        ApplyMetaDataDefaults(ds)
        RemoveMetaTables(ds)
        Return ToXml(ds)
    End Function

    ''' <summary>
    ''' An ID of 0 searches all records; Name may use * or % as wildcards.
    ''' </summary>
    Public Overridable Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As XmlDocument
        Dim ID As Object = BusinessObjectID
        If BusinessObjectID = 0 Then ID = DBNull.Value
        ' Positional arguments for the business object search; keep this order.
        Dim Args() As Object = {RowCount, ID, Name}
        Return ToXml(mBusinessObject.Search(Args))
    End Function

    ''' <summary>
    ''' The empty DataSet of the object's schema, with one table per lookup list holding its values
    ''' and the relations applied.
    ''' </summary>
    Public Overridable Function AsDataSet() As DataSet
        Dim ds As New DataSet
        ds.ReadXmlSchema(Path.Combine(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location), XSDSchemaFileName))
        For Each lookupColumn As LookupColumn In mLookupColumns
            If Not ds.Tables.Contains(lookupColumn.LookupName) Then
                Dim lookup As New ACELibrary.SystemSettings.Lookup(Connection.BrivoRixUserName, Connection.ConnectionString)
                Dim values As DataTable = lookup.Search(0, 0, lookupColumn.LookupName).Tables(0).Copy
                values.TableName = lookupColumn.LookupName
                ds.Tables.Add(values)
            End If
        Next
        ApplyDataRelations(ds)
        Return ds
    End Function

#End Region

#Region " Write "

    Public Overridable Function Insert(ByVal xmlString As String) As Integer
        Dim xmlDocument As New XmlDocument
        xmlDocument.LoadXml(xmlString)
        Return Insert(xmlDocument)
    End Function

    ''' <summary>
    ''' Returns the business object's new key, or -1 when validation fails.
    ''' </summary>
    Public Overridable Function Insert(ByVal xmlDocument As XmlDocument) As Integer
        If Validate(xmlDocument) = False Then
            Return -1
        End If
        Return mBusinessObject.Insert(ToDataSet(xmlDocument))
    End Function

    Public Overridable Sub Update(ByVal xmlString As String)
        Dim xmlDocument As New XmlDocument
        xmlDocument.LoadXml(xmlString)
        Update(xmlDocument)
    End Sub

    ''' <summary>
    ''' Each record carries its key and the Version it was read with; the business object refuses
    ''' a record changed since.
    ''' </summary>
    Public Overridable Sub Update(ByVal xmlDocument As XmlDocument)
        If Validate(xmlDocument) Then
            mBusinessObject.Update(ToDataSet(xmlDocument))
        End If
    End Sub

    Public Overridable Sub Delete(ByVal BusinessObjectID As Integer)
        mBusinessObject.Delete(BusinessObjectID)
    End Sub

#End Region

#Region " User Fields "

    ''' <summary>
    ''' The user-defined fields declared for this object type.
    ''' </summary>
    Public Overridable Function GetUserFields() As XmlDocument
        Return ToXml(mBusinessObject.GetUserFields())
    End Function

    Public Overridable Sub UpdateUserFields(ByVal xmlDocument As XmlDocument)
        mBusinessObject.UpdateUserFields(ToDataSet(xmlDocument))
    End Sub

    ''' <summary>
    ''' The user-field values of one record.
    ''' </summary>
    Public Overridable Function GetUserFieldData(ByVal BusinessObjectID As Integer) As XmlDocument
        Return ToXml(mBusinessObject.GetUserFieldData(BusinessObjectID))
    End Function

    Public Overridable Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As XmlDocument)
        mBusinessObject.UpdateUserFieldData(BusinessObjectID, ToDataSet(xmlDocument))
    End Sub

#End Region

End Class
End Namespace
