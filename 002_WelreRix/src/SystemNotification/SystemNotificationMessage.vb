' Exposes the notification message queue as XML and forwards status changes on single messages to
' the library message object. GetMessages runs the base business object's Search with fixed
' leading arguments. The Mark and Reset methods cast that same object to the library message type
' and call its method of the same name.
Imports System.Xml
Imports ACELibrary.SystemNotification
Imports WelreRix.Base
Imports System.Data
Imports WelreRix.BaseFunctions


Namespace SystemNotification

    Public Class SystemNotificationMessage
        Inherits BaseIntegrationObject

#Region " Contructors "

        Public Sub New()
            MyBase.new()
            Me.BusinessObjectType = GetType(ACELibrary.SystemNotification.SystemNotificationMessage)


        End Sub

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' By default UnprocessedMessagesOnly is True and FailedMessagesOnly is False. The first
        ''' three arguments, 0, DBNull and the "%" wildcard, are the same on every call, and only
        ''' the two flags vary.
        ''' </summary>
        Public Function GetMessages(Optional ByVal UnprocessedMessagesOnly As Boolean = True, Optional ByVal FailedMessagesOnly As Boolean = False) As System.Xml.XmlDocument
            Dim Ds As DataSet
            Dim xmlDocument As New System.Xml.XmlDocument
            Dim Args() As Object = {0, DBNull.Value, "%", UnprocessedMessagesOnly, FailedMessagesOnly}

            Ds = mBusinessObject.Search(Args)
            xmlDocument.LoadXml(Ds.GetXml)

            Return xmlDocument

        End Function

        ''' <summary>
        ''' Returns the library's Boolean result unchanged.
        ''' </summary>
        Public Function MarkAsProcessing(ByVal MessageID As Integer) As Boolean

            Return CType(mBusinessObject, ACELibrary.SystemNotification.SystemNotificationMessage).MarkAsProcessing(MessageID)
        End Function

        Public Sub MarkAsProcessed(ByVal MessageID As Integer)
            ' Nothing is passed as the second argument of the library call.
            CType(mBusinessObject, ACELibrary.SystemNotification.SystemNotificationMessage).MarkAsProcessed(MessageID, Nothing)
        End Sub

        Public Sub MarkAsFailed(ByVal MessageID As Integer, ByVal Notes As String)
            CType(mBusinessObject, ACELibrary.SystemNotification.SystemNotificationMessage).MarkAsFailed(MessageID, Notes)
        End Sub

        Public Sub Reset(ByVal MessageID As Integer)
            CType(mBusinessObject, ACELibrary.SystemNotification.SystemNotificationMessage).Reset(MessageID)
        End Sub

#End Region

    End Class


End Namespace
