Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' A list of MYOB Advanced orders, read with the MYOB Advanced settings; Refresh reads it again.
''' frmMyOBAdvProdOrder and frmMyOBAdvSaleOrder say which entity and which of its fields.
''' </summary>
Public Class frmMyOBAdvOrders

    Private ReadOnly m_entity As MyOBElsaNo.Entity
    Private ReadOnly m_strFields() As String

    Protected Sub New(entity As MyOBElsaNo.Entity, strFields() As String)
        InitializeComponent()
        m_entity = entity
        m_strFields = strFields
    End Sub

    Private Sub LoadData()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.gvData.DataSource = MyOBAdvGetList(m_entity, m_strFields)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub frmMyOBAdvOrders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        If e.Tool.Key = "Refresh" Then LoadData()
    End Sub
End Class
