Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' One stocktake's lines with each item's quantity on hand, the counted quantity and the
''' Difference (counted minus on hand). OK closes with DialogResult.OK, Close with Cancel.
''' </summary>
Public Class frmStocktakeDetail

    Private m_drStocktake As DataRow
    Private m_dtStocktakeDetail As DataTable

    ''' <summary>
    ''' The row must provide ID, Reference and DateCreated; nothing is loaded until the form's
    ''' Load event.
    ''' </summary>
    Public Sub New(drStocktake As DataRow)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_drStocktake = drStocktake
    End Sub

    Private Sub LoadData()
        Try
            lblReference.Text = m_drStocktake.Item("Reference") & ""
            lblStocktakeDate.Text = CDate(m_drStocktake.Item("DateCreated")).ToString("dd/MM/yyyy HH:mm:ss")
            m_dtStocktakeDetail = clsDbStocktakeDetails.GetStocktakeDetail(m_drStocktake.Item("ID"))
            ' The query gives Difference only as a placeholder 0; it becomes counted minus on hand.
            m_dtStocktakeDetail.Columns.Remove("Difference")
            m_dtStocktakeDetail.Columns.Add("Difference", GetType(Decimal), "Qty - QtyOnHand")

            gvData.DataSource = m_dtStocktakeDetail
            gvData.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("StocktakeID").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("ItemID").Hidden = True
            lblTotalRecords.Text = "Total records: " & m_dtStocktakeDetail.Rows.Count.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmStocktakeDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "OK"
                Me.DialogResult = DialogResult.OK
            Case "Cancel"
                Me.DialogResult = DialogResult.Cancel
        End Select
    End Sub

    Private Sub gvData_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gvData.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                .Columns("ItemNumber").Header.Caption = "Item Number"
                .Columns("ItemName").Header.Caption = "Item Name"
                .Columns("QtyOnHand").Header.Caption = "Qty On Hand"
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
End Class
