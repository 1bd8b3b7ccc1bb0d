' Turns notification on or off for one system object and event type through shared methods. Each
' call creates a library settings object from the shared connection user name and connection
' string. The class derives from the library business object base, and its constructor only calls
' the base constructor.
Imports ACELibrary.SystemNotification
Imports WelreRix.BaseFunctions


Namespace SystemNotification

    Public Class SystemNotificationSettings
        Inherits ACELibrary.Base.BaseBusinessObject

#Region " Contructors "

        Public Sub New()
            MyBase.new()

        End Sub

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' The SystemObject enum value is passed as its integer code through CInt.
        ''' </summary>
        Public Shared Sub EnableNotification(ByVal SystemObject As Integration.SystemObject, ByVal EventType As ACELibrary.SystemNotification.SystemNotifcationSettings.NotficationEventType)
            Dim settings As New ACELibrary.SystemNotification.SystemNotifcationSettings(WelreRix.Base.Connection.BrivoRixUserName, WelreRix.Base.Connection.ConnectionString)
            settings.EnableNotification(CInt(SystemObject), EventType)
        End Sub

        Public Shared Sub DisableNotification(ByVal SystemObject As Integration.SystemObject, ByVal EventType As ACELibrary.SystemNotification.SystemNotifcationSettings.NotficationEventType)
            Dim settings As New ACELibrary.SystemNotification.SystemNotifcationSettings(WelreRix.Base.Connection.BrivoRixUserName, WelreRix.Base.Connection.ConnectionString)
            settings.DisableNotification(CInt(SystemObject), EventType)
        End Sub

#End Region

    End Class
End Namespace
