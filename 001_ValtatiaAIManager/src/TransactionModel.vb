Imports Infragistics.Win.UltraWinTree

''' <summary>
''' The model a TransactionCommandHandler works on: the tree whose first selected node it takes.
''' </summary>
Public Class TransactionModel
    Public Tree As UltraTree
End Class

''' <summary>
''' Passed to ICommandHandler.OnPreMove for each node being moved.
''' </summary>
Public Class MoveEventArgs
    Inherits EventArgs
End Class

Partial Public Class TransactionCommandHandler

    ''' <summary>
    ''' No data model is kept for the tree, so a move needs nothing updated and is never cancelled.
    ''' </summary>
    Public Sub OnPreMove(ByVal args As MoveEventArgs) Implements ICommandHandler.OnPreMove
    End Sub

End Class
