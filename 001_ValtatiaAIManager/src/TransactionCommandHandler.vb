' A command handler that takes its transaction model and that model's first selected tree node
' when it is built. Later members of this partial class work on that stored node.
Imports Ejb
Imports Valtatia.AI.Manager.com.netsuite.webservices
Imports Infragistics.Win.UltraWinTree
Imports MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger
Imports MYOB.AccountRight.SDK.Contracts.Version2.Sale

Partial Public Class TransactionCommandHandler
    Implements ICommandHandler

    Protected Trans As UltraTreeNode
    Protected TransactionModel As TransactionModel

    Sub New(ByVal ModelTransaction As TransactionModel)

        TransactionModel = ModelTransaction
        ' Only the first selected node is kept. Any other selected nodes are ignored.
        Trans = TransactionModel.Tree.SelectedNodes(0)
    End Sub

#Region "Transaction"

    Shared Sub New()

    End Sub


#Region "Edit Perlist"


#End Region


#End Region
#Region "Call Api"

#End Region

End Class
