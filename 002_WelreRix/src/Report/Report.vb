' Wraps the report business object so that callers work in XML. Running a report returns its
' result DataSet as an XmlDocument. The three-argument Search filters reports by business object,
' report type and name. The constructor ties each Report row to its ReportParameter rows through
' ReportID and registers lookups by XPath for module, report group, and parameter control and
' lookup types. Base members that do not apply to reports are overridden to throw
' NotSupportedException and are hidden from editors.
Imports System.ComponentModel
Imports WelreRix.Base


Namespace Report

    Public Class Report
        Inherits WelreRix.Base.BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.New()
            Me.BusinessObjectType = GetType(ACELibrary.Report.Report)
            Dim tmpRelation As Relation


            ' The relation named Report makes ReportID the parent key in the Report table and the
            ' child key in the ReportParameter table.
            tmpRelation = New Relation("Report")
            tmpRelation.ParentColumns.Add(New RelationColumn("Report", "ReportID"))
            tmpRelation.ChildColumns.Add(New RelationColumn("ReportParameter", "ReportID"))

            Me.Relations.Add(tmpRelation)
            ' Each lookup pairs a lookup name with an XPath into the ReportObject document; the
            ' first two point at the Report node and the last two at ReportParameter nodes.
            Me.LookupColumns.Add(New LookupColumn("SYSTEMMODULE", "//ReportObject/Report/SystemModuleID"))
            Me.LookupColumns.Add(New LookupColumn("SYSTEMREPORTGROUP", "//ReportObject/Report/ReportGroupID"))
            Me.LookupColumns.Add(New LookupColumn("REPORTPARAMETERCONTROLTYPE", "//ReportObject/ReportParameter/ControlType"))
            Me.LookupColumns.Add(New LookupColumn("REPORTPARAMETERLOOKUPTYPE", "//ReportObject/ReportParameter/LookupType"))

        End Sub

#End Region

#Region " Public Methods "

#Region " Execute "

        ''' <summary>
        ''' Each call builds a fresh library Report from the shared connection user name and
        ''' connection string and passes True as the third argument. The returned DataSet is then
        ''' serialised through GetXml, so all its tables arrive under one XML root.
        ''' </summary>
        Public Function Execute(ByVal ReportID As Integer, ByVal Parameters() As Object) As System.Xml.XmlDocument
            Dim Report As ACELibrary.Report.Report
            Dim results As DataSet
            Dim xmlDocument As System.Xml.XmlDocument

            Report = New ACELibrary.Report.Report(Base.Connection.BrivoRixUserName, Base.Connection.ConnectionString)
            results = New DataSet
            xmlDocument = New System.Xml.XmlDocument
            'Fill results with the report data
            results = Report.Execute(ReportID, Parameters, True)
            xmlDocument.LoadXml(results.GetXml)

            Return xmlDocument

        End Function
        ''' <summary>
        ''' An ID of 0 means no business object filter and is sent as DBNull, and the first search
        ''' argument is always DBNull. For example, Search(0, 2, "Sales") sends {DBNull, DBNull,
        ''' "Sales", 2} to the business object's Search.
        ''' </summary>
        Public Overloads Function Search(ByVal BusinessObjectID As Integer, ByVal ReportType As Integer, ByVal Name As String) As System.Xml.XmlDocument
            Dim results As DataSet
            Dim xmlDocument As New System.Xml.XmlDocument
            Dim ID As Object
            If BusinessObjectID = 0 Then
                ID = DBNull.Value

            Else
                ID = BusinessObjectID

            End If

            Dim Args() As Object = {DBNull.Value, ID, Name, ReportType}
            results = mBusinessObject.Search(Args)
            xmlDocument.LoadXml(results.GetXml)
            Return xmlDocument
        End Function

#End Region

#End Region

#Region " Do Not Supported Methods "

        ''' <summary>
        ''' Hidden from IntelliSense and property grids. The message carries the method found by
        ''' reflection and the type name from ToString, and every member in this region follows the
        ''' same pattern.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> _
        Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As System.Xml.XmlDocument

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Function

        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> _
        Public Overrides Sub Delete(ByVal BusinessObjectID As Integer)

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Sub

        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> _
        Public Overrides Function GetUserFields() As System.Xml.XmlDocument

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Function

        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> _
        Public Overrides Sub UpdateUserFields(ByVal xmlDocument As System.Xml.XmlDocument)

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Sub

        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> _
        Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Function

        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> _
        Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As System.Xml.XmlDocument)

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Sub

#End Region

    End Class

End Namespace
