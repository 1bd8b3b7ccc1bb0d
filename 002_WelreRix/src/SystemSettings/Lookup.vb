' Exposes lookup lists to callers as XML and resolves a lookup value to its integer key. Both
' operations build a fresh ACELibrary lookup object from the shared Connection user name and
' connection string on every call. The constructor records the ACELibrary lookup type as the
' business object type for the base integration class. Insert, Delete and the user-field members
' are overridden only to throw, and are hidden from IntelliSense and property grids.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

Namespace SystemSettings
Public Class Lookup
    Inherits Base.BaseIntegrationObject

    Public Sub New()
        ' Recorded for the base class; the two lookup methods below do not read it and build their
        ' own ACELibrary object instead.
        MyBase.BusinessObjectType = GetType(ACELibrary.SystemSettings.Lookup)
    End Sub

    ''' <summary>
    ''' GetLookupValues method
    ''' </summary>
    ''' <param name="LookupName"></param>
    ''' <returns>Xml of lookup values</returns>
    Public Function GetLookupValues(ByVal LookupName As String) As XmlDocument
        ' The object returned by Search exposes GetXml, and that text is parsed into a new
        ' XmlDocument. The two zero arguments are passed on as they stand.
        Dim lookup As New ACELibrary.SystemSettings.Lookup(Connection.BrivoRixUserName, Connection.ConnectionString())
        Dim xmlDocument As New XmlDocument()
        xmlDocument.LoadXml(lookup.Search(0, 0, LookupName).GetXml)
        Return xmlDocument
    End Function

    ''' <summary>
    ''' Shared, so it can be called without an instance. Like GetLookupValues, it opens its own
    ''' lookup object per call rather than using the base business object.
    ''' </summary>
    Public Shared Function GetLookupValueKey(ByVal LookupName As String, ByVal LookupValue As String) As Integer
        Dim lookup As New ACELibrary.SystemSettings.Lookup(Connection.BrivoRixUserName, Connection.ConnectionString())
        Return lookup.GetLookupValueKey(LookupName, LookupValue)
    End Function

#Region " Unimplemented Interfaces "

    ''' <summary>
    ''' Insert and Delete throw a plain Exception naming the method and this class, while the
    ''' user-field members throw NotSupportedException. A caller that catches only
    ''' NotSupportedException will not catch these three.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function Insert(ByVal xmlString As String) As Integer
        Throw New Exception($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Function

    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function Insert(ByVal xmlDocument As XmlDocument) As Integer
        Throw New Exception($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Function

    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Sub Delete(ByVal BusinessObjectID As Integer)
        Throw New Exception($"Method [{MethodBase.GetCurrentMethod()}] is not supported by the Class [{Me.ToString()}]")
    End Sub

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
