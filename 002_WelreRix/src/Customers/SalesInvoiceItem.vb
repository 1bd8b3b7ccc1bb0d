Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

Namespace Customers
Public Class SalesInvoiceItem

    Inherits WelreRix.Base.BaseIntegrationObject

    Public Sub New()

        MyBase.New()

        Me.BusinessObjectType = GetType(ACELibrary.Customers.SalesInvoiceItem)

    End Sub

#Region "Helper Methods"

    ''' <summary>
    ''' SalesInvoiceItem Business Object cannot call the Search function because it uses the Search function on SalesInvoice Business Object
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Browsable(False)>
    Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As XmlDocument

        ' Always throws NotSupportedException naming this method and class. Searches go through
        ' SalesInvoice instead, and the attributes hide this member from editors.
        Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", MethodBase.GetCurrentMethod(), Me.ToString))

    End Function

#End Region
End Class
End Namespace
