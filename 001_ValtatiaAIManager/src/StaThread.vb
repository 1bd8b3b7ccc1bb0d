Imports System
Imports System.Threading

''' <summary>
''' An object used to invoke methods on a COM interface within an STA thread. This means that the RCW of runs inside an STA thread to avoid cross-threading errors.
''' </summary>
Public Class StaThread
    Implements IDisposable

    Private m_tThread As Thread
    Private m_aAction As Action
    Private m_eException As Exception

    ''' <summary>
    ''' StartTask wakes the worker and TaskFinished wakes the caller, so only one action is in
    ''' flight. Close ends the loop, and Closed reports that the thread has exited.
    ''' </summary>
    Private m_areStartTask As New AutoResetEvent(False)
    Private m_areTaskFinished As New AutoResetEvent(False)
    Private m_mreClose As New ManualResetEvent(False)
    Private m_mreClosed As New ManualResetEvent(False)

    Private m_blnDisposed As Boolean = False

    ''' <summary>
    ''' Default constructor. Creates a Thread with an STA apartment state.
    ''' </summary>
    Public Sub New()
        ' The thread is a foreground thread, so it keeps the process alive until Dispose is
        ' called.
        m_tThread = New Thread(AddressOf ThreadProc)
        Me.m_tThread.SetApartmentState(ApartmentState.STA)
        m_tThread.Name = "Background worker"

        m_tThread.Start()
    End Sub

    ''' <summary>
    ''' Runs a single action on the STA thread.
    ''' </summary>
    Public Sub Run(aAction As Action)
        ' The action and the exception slot are shared. Calls must not overlap, must not come from
        ' the worker thread itself, and must happen before Dispose, or the caller waits forever or fails.
        m_aAction = aAction
        m_areStartTask.Set()
        m_areTaskFinished.WaitOne()

        If m_eException IsNot Nothing Then
            ' An exception thrown by the action surfaces on the calling thread.
            Throw m_eException
        End If
    End Sub

    Private Sub ThreadProc(state As Object)
        Try
            ' WaitAny returns the lowest signalled index. A pending task therefore still runs when
            ' Close is set at the same moment.
            While WaitHandle.WaitAny(New WaitHandle() {m_areStartTask, m_mreClose}) = 0
                m_eException = Nothing
                Try
                    m_aAction.Invoke()
                Catch ex As Exception
                    m_eException = ex
                Finally
                    m_areTaskFinished.Set()
                End Try
            End While
        Catch
        Finally
            ' Set even if the loop fails, so Dispose never waits on a dead thread.
            m_mreClosed.Set()
        End Try
    End Sub

    ''' <summary>
    ''' Blocks until any running action finishes and the worker thread exits.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not m_blnDisposed Then
            If disposing Then
                If m_mreClose IsNot Nothing Then
                    m_mreClose.Set()

                    If m_mreClosed IsNot Nothing Then
                        m_mreClosed.WaitOne()
                        m_mreClosed.Dispose()
                        m_mreClosed = Nothing
                    End If

                    m_mreClose.Dispose()
                    m_mreClose = Nothing

                    m_areStartTask.Dispose()
                    m_areTaskFinished.Dispose()
                End If
            End If

            m_blnDisposed = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
End Class
