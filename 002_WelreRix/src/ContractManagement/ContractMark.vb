' Exposes the contract mark business object through the base integration class. Search is the only
' override, and it throws NotSupportedException; its attributes hide it from editors and property
' browsers.
Imports System.ComponentModel

Namespace ContractManagement

    Public Class ContractMark

        Inherits WelreRix.Base.BaseIntegrationObject

        Public Sub New()
            Me.BusinessObjectType = GetType(ACELibrary.ContractManagement.Detailed.ContractMark)
        End Sub

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As System.Xml.XmlDocument
            ' The message names this method and the runtime class.
            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Function
    End Class

End Namespace
