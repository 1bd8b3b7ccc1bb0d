' Integration object for currencies, bound to the library Currency type. Delete is overridden to
' load the record first and hand the loaded data to the library delete. The four user field
' members are overridden to throw NotSupportedException and are hidden from editors.
Imports WelreRix.Base.BaseIntegrationObject


Namespace SystemSettings

    Public Class Currency
        Inherits WelreRix.Base.BaseIntegrationObject


#Region " Contructors "

        Public Sub New()
            MyBase.new()

            Me.BusinessObjectType = GetType(ACELibrary.SystemSettings.Currency)
        End Sub

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' The library Delete receives the DataSet returned by GetByID rather than an ID. The
        ''' record is therefore read first, with False and an empty string as the other arguments,
        ''' and whatever GetByID returns is passed on, even when the ID matches nothing.
        ''' </summary>
        Public Overrides Sub Delete(ByVal BusinessObjectID As Integer)
            With DirectCast(mBusinessObject, ACELibrary.SystemSettings.Currency)
                .Delete(.GetByID(BusinessObjectID, False, ""))
            End With

        End Sub

        ''' <summary>
        ''' Currencies expose no user fields; each of these members throws with the method name and
        ''' type in its message and is hidden from IntelliSense and property grids.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides Function GetUserFields() As System.Xml.XmlDocument

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides Sub UpdateUserFields(ByVal xmlDocument As System.Xml.XmlDocument)

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides Function GetUserFieldData(ByVal BusinessObjectID As Integer) As System.Xml.XmlDocument

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.BrowsableAttribute(False)> _
        Public Overrides Sub UpdateUserFieldData(ByVal BusinessObjectID As Integer, ByVal xmlDocument As System.Xml.XmlDocument)

            Throw New NotSupportedException(String.Format("Method [{0}] is not supported by the Class [{1}]", System.Reflection.MethodBase.GetCurrentMethod, Me.ToString))

        End Sub

#End Region

    End Class


End Namespace
