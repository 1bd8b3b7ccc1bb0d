' Exposes employee timesheets through calls keyed by an ID and a start date. Reads come from
' GetEmployeeTimeSheet and are returned as XML that carries its own schema. Writes pass schema
' validation before the dataset is handed to UpdateEmployeeTimeSheet, and the string Update
' overload parses its input and defers to the XmlDocument overload. The inherited single-key
' GetByID, Insert, Update, Delete and user-field members are overridden to throw
' NotSupportedException, so callers must use the start-date overloads.
Imports ACELibrary.Base
Imports ACELibrary.Production
Imports WelreRix.Base
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports System.Xml.Schema

Namespace Production
Public Class EmployeeTimesheet
    Inherits BaseIntegrationObject

    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.EmployeeTimesheet)
    End Sub


    ''' <summary>
    ''' A timesheet is fetched by employee ID and start date together; the inherited
    ''' GetByID(Integer) throws in this class.
    ''' </summary>
    Public Overloads Function GetByID(ByVal BusinessObjectID As Integer, ByVal StartDate As Date) As XmlDocument

        Dim xDoc As New XmlDocument
        Dim ds As New DataSet

        ' The new DataSet is replaced by the one the business object returns. mBusinessObject must
        ' hold an ACELibrary.Production.EmployeeTimesheet, otherwise DirectCast throws
        ' InvalidCastException.
        ds = DirectCast(mBusinessObject, ACELibrary.Production.EmployeeTimesheet).GetEmployeeTimeSheet(BusinessObjectID, StartDate)

        ' Defaults are applied while the meta tables are still in the dataset. Those tables are
        ' then removed before serialising, so they do not appear in the returned XML.
        ApplyMetaDataDefaults(ds)
        RemoveMetaTables(ds)

        Dim sw As New StringWriter
        ' WriteSchema puts an inline XSD ahead of the data, so the result can be read back into a
        ' DataSet with its tables and column types intact.
        ds.WriteXml(sw, XmlWriteMode.WriteSchema)
        Dim xmlString As String = sw.ToString
        xDoc.LoadXml(xmlString)

        Return xDoc
    End Function

    ''' <summary>
    ''' Malformed XML throws XmlException from LoadXml before any schema validation runs.
    ''' </summary>
    Public Overloads Sub Update(ByVal xmlString As String, ByVal BusinessObjectID As Integer, ByVal StartDate As Date)
        Dim xmlDocument As New XmlDocument
        xmlDocument.LoadXml(xmlString)
        Update(xmlDocument, BusinessObjectID, StartDate)
    End Sub

    Public Overloads Sub Update(ByVal xmlDocument As XmlDocument, ByVal BusinessObjectID As Integer, ByVal StartDate As Date)
        ' Validate is inherited. When it returns False, nothing is written and the method returns
        ' normally, so the caller gets no result to check.
        Dim valid As Boolean = Validate(xmlDocument)

        If valid Then
            Dim ds As New DataSet
            Dim sr As New StringReader(xmlDocument.InnerXml)
            ' ReadXml in its default mode reads the inline schema written by GetByID when it is
            ' present, so the round trip keeps the column types.
            ds.ReadXml(sr)
            DirectCast(mBusinessObject, ACELibrary.Production.EmployeeTimesheet).UpdateEmployeeTimeSheet(ds, BusinessObjectID, StartDate)
        End If
    End Sub

#Region "Unsupported Methods"

    ''' <summary>
    ''' Hidden from IntelliSense and property grids, and always throws; use GetByID with an ID and a
    ''' start date instead.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function GetByID(ByVal BusinessObjectID As Integer) As XmlDocument            ' This inherited methods is not supported by this class. 'Overloaded method to be used instead
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    ''' <summary>
    ''' The members below follow the same pattern. Each is hidden from editors and throws
    ''' NotSupportedException, naming the current method and this instance's ToString text.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function Insert(ByVal xmlString As String) As Integer           ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function Insert(ByVal xmlDocument As XmlDocument) As Integer     ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    ''' <summary>
    ''' Both single-argument Update overloads throw; only the overloads that take an ID and a start
    ''' date write data.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub Update(ByVal xmlString As String)           ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub Update(ByVal xmlDocument As XmlDocument)         ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub


    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub Delete(BusinessObjectID As Integer)                ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function GetUserFields() As XmlDocument        ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub UpdateUserFields(ByVal xmlDocument As XmlDocument)     ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As XmlDocument    ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As XmlDocument)      ' This inherited methods is not supported by this class
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub

#End Region

End Class
End Namespace
