Imports System.ComponentModel

Namespace ContractManagement

    ''' <summary>
    ''' Contract items are read-only here. Search, insert, update, delete and user field operations
    ''' all throw.
    ''' </summary>
    Public Class ContractItem

        Inherits WelreRix.Base.BaseIntegrationObject

        Public Sub New()
            Me.BusinessObjectType = GetType(ACELibrary.ContractManagement.Detailed.ContractItem)


            Dim Relation As WelreRix.Base.BaseIntegrationObject.Relation

            Relation = New WelreRix.Base.BaseIntegrationObject.Relation("ContractItem")
            Relation.ParentColumns.Add(New WelreRix.Base.BaseIntegrationObject.RelationColumn("ContractItem", "ContractItemID"))
            Me.Relations.Add(Relation)


            ' The grade lookup reads DefaultGradeID from the contract document path, not from an
            ' item element.
            Me.LookupColumns.Add(New WelreRix.Base.BaseIntegrationObject.LookupColumn("GRADE", "//ContractObject/Contract/DefaultGradeID"))
        End Sub

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Function Search(ByVal BusinessObjectID As Integer, ByVal Name As String, Optional ByVal RowCount As Integer = 1000) As System.Xml.XmlDocument
            ' This throws a plain Exception, whereas the user field methods throw
            ' NotSupportedException. A handler that catches only NotSupportedException will miss
            ' this one.
            Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Function

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Function Insert(ByVal xmlString As System.String) As Integer
            ' The attributes only hide the member from editors and designers. It can still be
            ' called and will throw.
            Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Function

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Function Insert(ByVal xmlDocument As System.Xml.XmlDocument) As Integer
            Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Function

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Sub Update(ByVal xmlString As System.String)
            Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Sub

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Sub Update(ByVal xmlDocument As System.Xml.XmlDocument)
            Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Sub

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Sub Delete(ByVal BusinessObjectID As System.Int32)
            ' Delete throws a plain Exception, like Search, Insert and Update.
            Throw New Exception(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Sub

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Function GetUserFields() As System.Xml.XmlDocument
            ' The user field members throw NotSupportedException rather than Exception.
            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Function

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Sub UpdateUserFields(ByVal xmlDocument As System.Xml.XmlDocument)
            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Sub

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument
            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Function

        ''' <summary>
        ''' Method is not supported by the class, throws an exception if called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)>
        Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As System.Xml.XmlDocument)
            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod(), Me.ToString))
        End Sub
    End Class

End Namespace
