Imports System.ComponentModel

''' <summary>
''' Shown modally while a form's BackgroundWorker runs. The caller sets UltraProgressBar1.Value and
''' lblStatus from the worker's events and closes this form when the worker completes; until then
''' the user can't close it.
''' </summary>
Public Class frmWaitingStatus
    Private m_bgwWorker As BackgroundWorker

    Public Sub New(ByVal strCaption As String, ByVal bgwWorker As BackgroundWorker)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblStatus.Text = strCaption
        m_bgwWorker = bgwWorker
    End Sub

    Private Sub frmWaitingStatus_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing AndAlso m_bgwWorker IsNot Nothing AndAlso m_bgwWorker.IsBusy Then
            e.Cancel = True
        End If
    End Sub
End Class
