Namespace Base

    ''' <summary>
    ''' The name the integration objects use for the ERP connection. It adds nothing: every
    ''' setting is the Shared one of WelreRix.Connection.
    ''' </summary>
    Public Class Connection
        Inherits WelreRix.Connection

    End Class

End Namespace
