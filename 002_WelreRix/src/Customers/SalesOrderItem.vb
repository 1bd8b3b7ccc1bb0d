' Binds the integration object to ACELibrary's SalesOrderItem type and overrides Search so that it
' always throws, hidden from the editor and property browser.
Imports System.Reflection
Imports System.Xml
Imports System.ComponentModel

Namespace Customers
Public Class SalesOrderItem

    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Customers.SalesOrderItem)

    End Sub


#Region "Helper Methods"

    ''' <summary>
    ''' SalesOrderItems do not have a Search function. 
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As XmlDocument

        ' A plain Exception is raised here, so handlers filtering on NotSupportedException do not
        ' catch it.
        Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), Me.ToString))

    End Function

#End Region

End Class
End Namespace
