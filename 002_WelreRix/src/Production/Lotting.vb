Imports ACELibrary.Base
Imports ACELibrary.Production
Imports WelreRix.Base
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml

Namespace Production
''' <summary>
''' Handler for lots. GetByID and Update(XmlDocument) are inherited unchanged. Insert,
''' Update(String), Delete and the user-field members all throw.
''' </summary>
Public Class Lotting
    Inherits BaseIntegrationObject

    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Production.Lotting)

    End Sub

#Region "Unsupported Methods"

    ''' <summary>
    ''' Insert, Update(String) and Delete throw a plain Exception, not NotSupportedException. A
    ''' caller that catches only NotSupportedException will not catch these.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function Insert(ByVal xmlString As String) As Integer           ' This inherited methods is not supported by this class
        Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Function Insert(ByVal xmlDocument As XmlDocument) As Integer     ' This inherited methods is not supported by this class
        Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Function

    ''' <summary>
    ''' Only the string overload is blocked. Callers with XML text must load it into an XmlDocument
    ''' themselves and call Update(XmlDocument).
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub Update(ByVal xmlString As String)           ' This inherited methods is not supported by this class
        Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)> <Browsable(False)>
    Public Overrides Sub Delete(BusinessObjectID As Integer)                ' This inherited methods is not supported by this class
        Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), ToString))
    End Sub

    ''' <summary>
    ''' The user-field members throw NotSupportedException, unlike the write members above.
    ''' </summary>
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
