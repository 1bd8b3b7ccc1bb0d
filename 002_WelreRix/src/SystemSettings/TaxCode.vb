' Exposes the ACELibrary tax code business object through the base integration class, which
' supplies every member not overridden here. The constructor sets the business object type. The
' four user-field members are overridden to throw NotSupportedException naming the method and the
' class, and are hidden from IntelliSense and property grids.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

Namespace SystemSettings
Public Class TaxCode
    Inherits Base.BaseIntegrationObject

    Public Sub New()
        ' Setting BusinessObjectType in the constructor ties this wrapper to the ACELibrary tax
        ' code type before any inherited member can run.
        MyBase.BusinessObjectType = GetType(ACELibrary.SystemSettings.TaxCode)
    End Sub

#Region " Unimplemented Interfaces "

    <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
    Public Overrides Function GetUserFields() As System.Xml.XmlDocument
        ' MethodBase.GetCurrentMethod puts this member's signature into the message, so each of
        ' the four throws identifies itself.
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
