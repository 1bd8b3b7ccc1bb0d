Imports ACELibrary.Base
Imports ACELibrary.Suppliers
Imports WelreRix.Base
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml

Namespace Suppliers
''' <summary>
''' Handler for supplier payment terms. Get, insert, update and delete are inherited unchanged. Only
''' the user-field members are blocked.
''' </summary>
Public Class PaymentTerms
    Inherits BaseIntegrationObject


    Public Sub New()
        MyBase.BusinessObjectType = GetType(ACELibrary.Suppliers.PaymentTerms)

    End Sub

#Region "Unsupported Methods"

    ''' <summary>
    ''' Payment terms have no user fields. All four user-field members throw NotSupportedException
    ''' and are hidden from IntelliSense and designers, so callers must not rely on them for this
    ''' record type.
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
