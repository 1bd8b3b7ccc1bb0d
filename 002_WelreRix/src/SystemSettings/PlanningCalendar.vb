' Wraps the ACELibrary planning calendar so that facility, employee and production workstation
' calendars, along with their working weeks, base instances and exceptions, can be read and
' written as XML. Reads pass an owner or calendar ID to the business object and parse its GetXml
' output into an XmlDocument. The by-ID and base-instance reads first run the base class's
' relation, metadata-default and meta-table passes on the returned DataSet. Writes point the base
' XSDSchemaFileName at the schema for that part, validate the document, load it into a fresh
' DataSet and hand that DataSet to the business object. The generic Search, AsDataSet and Insert
' overrides only throw, directing callers to the owner-specific methods.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Xml

Namespace SystemSettings
Public Class PlanningCalendar
    Inherits Base.BaseIntegrationObject

    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.SystemSettings.PlanningCalendar)
    End Sub

    ''' <summary>
    ''' Typed view of the base mBusinessObject used by every call below. DirectCast raises
    ''' InvalidCastException if the field holds an object of another type.
    ''' </summary>
    Private ReadOnly Property cBusinessObject As ACELibrary.SystemSettings.PlanningCalendar
        Get
            Return DirectCast(MyBase.mBusinessObject, ACELibrary.SystemSettings.PlanningCalendar)
        End Get
    End Property

#Region " Calendar "

#Region " Search "

    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As System.Xml.XmlDocument
        Throw New NotSupportedException("Use Facility, Employee or ProductionWorkStation Search functions")
    End Function

    ''' <summary>
    ''' Facility calendar search
    ''' </summary>
    ''' <param name="FacilityID">Facility ID</param>
    ''' <param name="BusinessObjectID"></param>
    ''' <param name="Name"></param>
    ''' <param name="RowCount"></param>
    ''' <returns>Xml of filtered Calendar data</returns>
    Public Function FacilityCalendarSearch(ByVal FacilityID As Integer, ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As XmlDocument
        ' A BusinessObjectID of 0 is sent as DBNull.Value; any other value, negatives included, is
        ' sent as the boxed integer. For example, 0 gives DBNull and 42 gives 42. RowCount
        ' defaults to 1000.
        Dim xmlDocument As New XmlDocument()
        Dim linBusinessobjectID As Object
        If BusinessObjectID = 0 Then
            linBusinessobjectID = DBNull.Value
        Else
            linBusinessobjectID = BusinessObjectID
        End If
        ' The business object takes its arguments in a different order from this method: owner ID,
        ' RowCount, the ID filter, then Name.
        xmlDocument.LoadXml(cBusinessObject.FacilityCalendarSearch(FacilityID, RowCount, linBusinessobjectID, Name).GetXml)
        Return xmlDocument
    End Function

    ''' <summary>
    ''' Employee calendar search
    ''' </summary>
    ''' <param name="EmployeeID">Employee ID</param>
    ''' <param name="BusinessObjectID"></param>
    ''' <param name="Name"></param>
    ''' <param name="RowCount"></param>
    ''' <returns>Xml of filtered Calendar data</returns>
    Public Function EmployeeCalendarSearch(ByVal EmployeeID As Integer, ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As XmlDocument
        Dim xmlDocument As New XmlDocument()
        Dim linBusinessobjectID As Object
        ' Uses the same 0-to-DBNull mapping and argument reordering as the facility search.
        If BusinessObjectID = 0 Then
            linBusinessobjectID = DBNull.Value
        Else
            linBusinessobjectID = BusinessObjectID
        End If
        xmlDocument.LoadXml(cBusinessObject.EmployeeCalendarSearch(EmployeeID, RowCount, linBusinessobjectID, Name).GetXml)
        Return xmlDocument
    End Function

    ''' <summary>
    ''' Production Work Station calendar search
    ''' </summary>
    ''' <param name="ProductionWorkStationID">Production Work Station ID</param>
    ''' <param name="BusinessObjectID"></param>
    ''' <param name="Name"></param>
    ''' <param name="RowCount"></param>
    ''' <returns>Xml of filtered Calendar data</returns>
    Public Function ProductionWorkStationCalendarSearch(ByVal ProductionWorkStationID As Integer, ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As XmlDocument
        Dim xmlDocument As New XmlDocument()
        Dim linBusinessobjectID As Object
        ' Uses the same 0-to-DBNull mapping and argument reordering as the facility search.
        If BusinessObjectID = 0 Then
            linBusinessobjectID = DBNull.Value
        Else
            linBusinessobjectID = BusinessObjectID
        End If
        xmlDocument.LoadXml(cBusinessObject.ProductionWorkStationCalendarSearch(ProductionWorkStationID, RowCount, linBusinessobjectID, Name).GetXml)
        Return xmlDocument
    End Function

#End Region

#Region " Get Working Time "

    ''' <summary>
    ''' Throws on every call. The As...Dataset methods below call MyBase.AsDataSet directly, so they
    ''' bypass this override.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function AsDataSet() As System.Data.DataSet
        Throw New NotSupportedException("Use Calendar, Working Time or Exception AsDataSet functions")
    End Function

    ''' <summary>
    ''' Gets Facility working time
    ''' </summary>
    ''' <param name="FacilityID">Facility ID</param>
    ''' <param name="FromDate">Date From</param>
    ''' <param name="ToDate">Date To</param>
    ''' <param name="CalendarID">If not -1, specifies what calendar to obtain working days from</param>
    ''' <returns>Xml of filtered Calendar Working Time</returns>
    Public Function GetFacilityWorkingTime(ByVal FacilityID As Integer, ByVal FromDate As Date, ByVal ToDate As Date, Optional ByVal CalendarID As Integer = -1) As XmlDocument
        Dim xmlDocument As New XmlDocument()
        ' CalendarID defaults to -1 and is passed on unchanged. The employee and workstation
        ' variants take no calendar ID.
        xmlDocument.LoadXml(cBusinessObject.GetFacilityWorkingTime(FacilityID, FromDate, ToDate, CalendarID).GetXml)
        Return xmlDocument
    End Function
    ''' <summary>
    ''' Get Employee working time
    ''' </summary>
    ''' <param name="EmployeeID">Employee ID</param>
    ''' <param name="FromDate">Date From</param>
    ''' <param name="ToDate">Date To</param>
    ''' <returns>Xml of filtered Calendar Working Time</returns>
    Public Function GetEmployeeWorkingTime(ByVal EmployeeID As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As XmlDocument
        Dim xmlDocument As New XmlDocument()
        xmlDocument.LoadXml(cBusinessObject.GetEmployeeWorkingTime(EmployeeID, FromDate, ToDate).GetXml)
        Return xmlDocument
    End Function

    ''' <summary>
    ''' Get ProductionWorkStation working time
    ''' </summary>
    ''' <param name="ProductionWorkStationID">ProductionWorkStation ID</param>
    ''' <param name="FromDate">Date From</param>
    ''' <param name="ToDate">Date To</param>
    ''' <returns>Xml of filtered Calendar Working Time</returns>
    Public Function GetProductionWorkStationWorkingTime(ByVal ProductionWorkStationID As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As XmlDocument
        Dim xmlDocument As New XmlDocument()
        xmlDocument.LoadXml(cBusinessObject.GetProductionWorkStationWorkingTime(ProductionWorkStationID, FromDate, ToDate).GetXml)
        Return xmlDocument
    End Function

#End Region

#Region " Insert "

    ''' <summary>
    ''' Both generic Insert overloads throw. The six owner-specific inserts below all go through
    ''' InsertAlt instead.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function Insert(ByVal xmlString As String) As Integer
        Throw New NotSupportedException("Use Facility, Employee or ProductionWorkStation Insert functions")
    End Function

    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function Insert(ByVal xmlDocument As XmlDocument) As Integer
        Throw New NotSupportedException("Use Facility, Employee or ProductionWorkStation Insert functions")
    End Function

    ''' <summary>
    ''' Each public insert sets exactly one of InsertAlt's three owner IDs by name, leaving the
    ''' other two at their default of -1.
    ''' </summary>
    Public Function FacilityCalendarInsert(ByVal xmlString As String, ByVal FacilityID As Integer) As Integer
        Return InsertAlt(xmlString, FacilityID:=FacilityID)
    End Function

    Public Function FacilityCalendarInsert(ByVal xmlDocument As XmlDocument, ByVal FacilityID As Integer) As Integer
        Return InsertAlt(xmlDocument, FacilityID:=FacilityID)
    End Function

    Public Function EmployeeCalendarInsert(ByVal xmlString As String, ByVal EmployeeID As Integer) As Integer
        Return InsertAlt(xmlString, EmployeeID:=EmployeeID)
    End Function

    Public Function EmployeeCalendarInsert(ByVal xmlDocument As XmlDocument, ByVal EmployeeID As Integer) As Integer
        Return InsertAlt(xmlDocument, EmployeeID:=EmployeeID)
    End Function

    Public Function ProductionWorkStationCalendarInsert(ByVal xmlString As String, ByVal ProductionWorkStationID As Integer) As Integer
        Return InsertAlt(xmlString, ProductionWorkStationID:=ProductionWorkStationID)
    End Function

    Public Function ProductionWorkStationCalendarInsert(ByVal xmlDocument As XmlDocument, ByVal ProductionWorkStationID As Integer) As Integer
        Return InsertAlt(xmlDocument, ProductionWorkStationID:=ProductionWorkStationID)
    End Function

    ''' <summary>
    ''' Insert alternate method
    ''' </summary>
    ''' <param name="xmlString">Xml string containing calendar data</param>
    ''' <param name="FacilityID">Facility ID</param>
    ''' <param name="EmployeeID">Employee ID</param>
    ''' <param name="ProductionWorkStationID">Production Work Station ID</param>
    ''' <returns>Inserted row key</returns>
    Private Function InsertAlt(ByVal xmlString As String, Optional ByVal FacilityID As Integer = -1, Optional ByVal EmployeeID As Integer = -1, Optional ByVal ProductionWorkStationID As Integer = -1) As Integer
        Dim xmlDocument As New XmlDocument()
        ' Any exception from LoadXml, such as one caused by malformed text, is swallowed and
        ' reported as -1. A failed validation returns the same -1, so the caller cannot tell the
        ' two cases apart.
        Try : xmlDocument.LoadXml(xmlString) : Catch : Return -1 : End Try
        Return InsertAlt(xmlDocument, FacilityID, EmployeeID, ProductionWorkStationID)
    End Function

    ''' <summary>
    ''' Insert alternate method
    ''' </summary>
    ''' <param name="xmlDocument">Xml document containing calendar data</param>
    ''' <param name="FacilityID">Facility ID</param>
    ''' <param name="EmployeeID">Employee ID</param>
    ''' <param name="ProductionWorkStationID">Production Work Station ID</param>
    ''' <returns>Inserted row key</returns>
    Private Function InsertAlt(ByVal xmlDocument As XmlDocument, Optional ByVal FacilityID As Integer = -1, Optional ByVal EmployeeID As Integer = -1, Optional ByVal ProductionWorkStationID As Integer = -1) As Integer
        Dim infoset As New DataSet()
        ' Keeps the directory of the current schema path and replaces only the file name:
        ' dir\PlanningWorkWeek.xsd becomes dir\PlanningCalendar.xsd. Because every section of this
        ' class rewrites this shared field, it is set here before Validate rather than relying on
        ' an earlier call.
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningCalendar.xsd")
        ' Returns -1 instead of throwing when the document is rejected, so callers must check for
        ' -1 before treating the result as a key.
        If Validate(xmlDocument) = False Then Return -1
        Dim sr As New StringReader(xmlDocument.InnerXml)
        ' The document is turned back into text through InnerXml and read into an empty DataSet,
        ' which is the form the business object's insert methods accept.
        infoset.ReadXml(sr)

        ' Only a positive ID selects its branch. Facility is checked first, then employee. Any
        ' other case goes to the workstation insert with whatever workstation ID was passed,
        ' including the default -1.
        If FacilityID > 0 Then
            Return cBusinessObject.FacilityCalendarInsert(FacilityID, infoset)
        ElseIf EmployeeID > 0 Then
            Return cBusinessObject.EmployeeCalendarInsert(EmployeeID, infoset)
        Else
            Return cBusinessObject.ProductionWorkStationCalendarInsert(ProductionWorkStationID, infoset)
        End If
    End Function

#End Region

#Region " Update "

    Public Function AsCalendarDataset() As DataSet
        ' The schema file name is set first so that the base AsDataSet call runs with the calendar
        ' schema name in place. The other As...Dataset methods follow the same pattern with their
        ' own schema.
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningCalendar.xsd")
        Return MyBase.AsDataSet
    End Function

    Public Overrides Sub Update(ByVal xmlString As String)
        ' Both Update overloads switch to the calendar schema name and then defer to the base
        ' Update.
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningCalendar.xsd")
        MyBase.Update(xmlString)
    End Sub

    Public Overrides Sub Update(ByVal xmlDocument As XmlDocument)
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningCalendar.xsd")
        MyBase.Update(xmlDocument)
    End Sub

#End Region

#End Region

#Region " Calendar Working Week "

    Public Function AsWorkingWeekDataset() As DataSet
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningWorkWeek.xsd")
        Return MyBase.AsDataSet
    End Function

    ''' <summary>
    ''' Parses the business object's XML directly, without the relation, default and meta-table
    ''' passes that CalendarWorkingWeekGetByID applies.
    ''' </summary>
    Public Function GetCalendarWorkingWeeks(ByVal CalendarID As Integer) As XmlDocument
        Dim xmlDocument As New XmlDocument
        xmlDocument.LoadXml(cBusinessObject.GetCalendarWorkingWeeks(CalendarID).GetXml)
        Return xmlDocument
    End Function

    Public Function CalendarWorkingWeekGetByID(ByVal tintEntityID As Integer) As XmlDocument
        ' The three base passes run in this order on the returned DataSet. The XML is built only
        ' after RemoveMetaTables, so it reflects the dataset after all three passes.
        Dim dSet As DataSet = cBusinessObject.CalendarWorkingWeekGetByID(tintEntityID)
        ApplyDataRelations(dSet)
        ApplyMetaDataDefaults(dSet)
        RemoveMetaTables(dSet)
        Dim xmlDocument As New XmlDocument()
        xmlDocument.LoadXml(dSet.GetXml)
        Return xmlDocument
    End Function

    ''' <summary>
    ''' Follows InsertAlt's pattern with the working-week schema: -1 on a rejected document,
    ''' otherwise the key returned by the business object.
    ''' </summary>
    Public Function CalendarWorkingWeekInsert(ByVal CalendarID As Integer, ByVal xmlDocument As XmlDocument) As Integer

        Dim infoset As New DataSet()
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningWorkWeek.xsd")
        If Validate(xmlDocument) = False Then Return -1
        Dim sr As New StringReader(xmlDocument.InnerXml)
        infoset.ReadXml(sr)

        Return cBusinessObject.CalendarWorkingWeekInsert(CalendarID, infoset)

    End Function

    Public Sub CalendarWorkingWeekUpdate(ByVal xmlDocument As XmlDocument)

        Dim infoset As New DataSet()
        Dim sr As New StringReader(xmlDocument.InnerXml)
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningWorkWeek.xsd")
        ' When validation fails, nothing is read or written and no error is raised. The
        ' StringReader created above is consumed only on success.
        If Validate(xmlDocument) Then
            infoset.ReadXml(sr)
            cBusinessObject.CalendarWorkingWeekUpdate(infoset)
        End If

    End Sub

    Public Sub CalendarWorkingWeekDeleteByID(ByVal tintEntityID As Integer)
        ' Passes the ID straight through; no schema name is involved.
        cBusinessObject.CalendarWorkingWeekDeleteByID(tintEntityID)
    End Sub

#End Region

#Region " Calendar Base "

    Public Function AsBaseCalendarDataset() As DataSet
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningCalendarBase.xsd")
        Return MyBase.AsDataSet
    End Function

    Public Function GetCalendarBaseInstances(ByVal CalendarID As Integer) As XmlDocument
        ' Applies the same three base passes as the by-ID reads before converting the DataSet to
        ' XML.
        Dim dSet As DataSet = cBusinessObject.GetCalendarBaseInstances(CalendarID)
        ApplyDataRelations(dSet)
        ApplyMetaDataDefaults(dSet)
        RemoveMetaTables(dSet)
        Dim xmlDocument As New XmlDocument()
        xmlDocument.LoadXml(dSet.GetXml)
        Return xmlDocument
    End Function

    Public Sub UpdateCalendarBaseInstances(ByVal CalendarID As Integer, ByVal xmlDocument As XmlDocument)

        Dim infoset As New DataSet()
        Dim sr As New StringReader(xmlDocument.InnerXml)
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningCalendarBase.xsd")
        ' CalendarID travels alongside the DataSet. An invalid document leaves the base instances
        ' unchanged without reporting anything.
        If Validate(xmlDocument) = True Then
            infoset.ReadXml(sr)
            cBusinessObject.UpdateCalendarBaseInstances(CalendarID, infoset)
        End If

    End Sub

#End Region

#Region " Calendar Exception "

    Public Function AsExceptionDataset() As DataSet
        ' Points the shared schema name at the exception schema before the base AsDataSet runs.
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningException.xsd")
        Return MyBase.AsDataSet
    End Function

    Public Function GetCalendarExceptions(ByVal CalendarID As Integer) As XmlDocument
        Dim xmlDocument As New XmlDocument
        ' Like GetCalendarWorkingWeeks, parses the business object's XML with no base passes
        ' applied.
        xmlDocument.LoadXml(cBusinessObject.GetCalendarExceptions(CalendarID).GetXml)
        Return xmlDocument
    End Function

    Public Function CalendarExceptionGetByID(ByVal tintEntityID As Integer) As XmlDocument
        Dim dSet As DataSet = cBusinessObject.CalendarExceptionGetByID(tintEntityID)
        ApplyDataRelations(dSet)
        ApplyMetaDataDefaults(dSet)
        RemoveMetaTables(dSet)
        Dim xmlDocument As New XmlDocument()
        xmlDocument.LoadXml(dSet.GetXml)
        Return xmlDocument
    End Function
    Public Function CalendarExceptionInsert(ByVal CalendarID As Integer, ByVal xmlDocument As XmlDocument) As Integer

        Dim infoset As New DataSet()
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningException.xsd")
        ' Returns -1 when the document fails the exception schema, otherwise the key from the
        ' business object.
        If Validate(xmlDocument) = False Then Return -1
        Dim sr As New StringReader(xmlDocument.InnerXml)
        infoset.ReadXml(sr)

        Return cBusinessObject.CalendarExceptionInsert(CalendarID, infoset)

    End Function

    Public Sub CalendarExceptionUpdate(ByVal xmlDocument As XmlDocument)

        Dim infoset As New DataSet()
        Dim sr As New StringReader(xmlDocument.InnerXml)
        XSDSchemaFileName = Path.Combine(Path.GetDirectoryName(XSDSchemaFileName), "PlanningException.xsd")
        ' Silently does nothing when validation fails, matching CalendarWorkingWeekUpdate.
        If Validate(xmlDocument) Then
            infoset.ReadXml(sr)
            cBusinessObject.CalendarExceptionUpdate(infoset)
        End If

    End Sub

    Public Sub CalendarExceptionDeleteByID(ByVal tintEntityID As Integer)
        cBusinessObject.CalendarExceptionDeleteByID(tintEntityID)
    End Sub


#End Region

#Region " Unimplemented Interfaces "

    ''' <summary>
    ''' Each user-field member throws NotSupportedException, with MethodBase.GetCurrentMethod
    ''' putting its own signature into the message, and is hidden from IntelliSense and property
    ''' grids.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function GetUserFields() As System.Xml.XmlDocument
        Throw New NotSupportedException($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Function
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Sub UpdateUserFields(ByVal xmlDocument As XmlDocument)
        Throw New NotSupportedException($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Sub
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument
        Throw New NotSupportedException($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Function
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As XmlDocument)
        Throw New NotSupportedException($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Sub

#End Region

End Class
End Namespace
