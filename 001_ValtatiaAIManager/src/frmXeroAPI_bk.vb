''' <summary>
''' Defines a form whose Load event handler is empty, so loading the form runs no custom setup.
''' </summary>
Public Class frmXeroAPI_bk

    Private Sub frmXeroAPI_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
