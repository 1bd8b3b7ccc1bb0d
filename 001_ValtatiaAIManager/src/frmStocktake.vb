' Lists stocktakes in a grid and lets the user filter, delete or open them. LoadData fetches the
' table from clsDbStocktakes, binds it, hides bookkeeping columns, and writes the row count to the
' MDI parent's status label. Loading the form, the toolbar actions and an OK from the detail
' dialog all reload the grid. Clicking a String column header picks the filter column, and
' pressing Enter in the filter box applies a Contains filter on it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frmStocktake
    Private m_frmWatingStatus As frmWaitingStatus




    ''' <summary>
    ''' Row count from the last LoadData, kept so that Activated can rewrite the parent's status
    ''' label with this form's figure.
    ''' </summary>
    Private m_intTotalRecords As Integer = 0
#Region "Methods"
    ''' <summary>
    ''' Key of the column the Enter-key filter targets; it changes only when a String column header
    ''' is clicked.
    ''' </summary>
    Private m_strFilterColumnName As String = "Reference"

    Private Sub ShowTotalRecords()
        ' The form must be an MDI child of frmMain, or the cast or the label access fails.
        Dim oParent As frmMain = CType(Me.MdiParent, frmMain)
        oParent.tssTotalRecords.Text = "Total records: " & m_intTotalRecords.ToString
    End Sub
    Private Sub LoadData()
        Try
            Dim dtb As DataTable = clsDbStocktakes.GetStocktakeList(True)
            gvData.DataSource = dtb
            ' The hidden columns must exist in the returned table; a missing key throws and the
            ' error is shown by the Catch below.
            gvData.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            gvData.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("Comment").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("IsUploaded").Hidden = True
            gvData.DisplayLayout.Bands(0).Columns("DateUploaded").Hidden = True

            ' This counts table rows, so a grid filter does not change the displayed total.
            m_intTotalRecords = dtb.Rows.Count.ToString


            ShowTotalRecords()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "DeleteStocktake"
                    If gvData.ActiveRow IsNot Nothing Then
                        Dim pID As Guid = CType(gvData.ActiveRow.Cells("ID").Value, Guid)
                        ' Appending "" turns a DBNull reference into an empty string for the
                        ' prompt.
                        Dim strRef As String = gvData.ActiveRow.Cells("Reference").Value & ""
                        Dim dtmDate As Date = gvData.ActiveRow.Cells("DateCreated").Value
                        Dim msg As String = "Delete Order:" & vbNewLine & _
                         " - Date: " & dtmDate.ToString("dd/MM/yyyy") & vbNewLine & _
                         " - Ref: " & strRef & vbNewLine & vbNewLine & _
                         "Are you sure you want to continue?"
                        ' The record is deleted only on Yes, then reloaded so the grid and the
                        ' total drop the removed row.
                        If MessageBox.Show(msg, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            clsDbStocktakes.Delete(pID)
                            LoadData()
                        End If
                    Else
                        MessageBox.Show("Please select a record!", "Information")
                    End If
                Case "Refresh"
                    LoadData()
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    Private Sub gvData_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gvData.InitializeLayout
        Try
            Dim layout As Infragistics.Win.UltraWinGrid.UltraGridLayout = e.Layout
            Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = layout.Bands(0)

            ' ResizeAllColumns scales columns to fill the grid width.
            layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            'Rename column headers
            band.Columns("DateCreated").Header.Caption = "Created Date"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub gvData_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles gvData.DoubleClickRow
        Try
            ' The grid is bound to a DataTable, so each row's ListObject is a DataRowView; its
            ' DataRow is handed to the detail dialog.
            Dim rowView As DataRowView = CType(gvData.ActiveRow.ListObject, DataRowView)
            Using frmDetail As New frmStocktakeDetail(rowView.Row)
                ' Only an OK result reloads, so a cancelled dialog leaves the grid as it was.
                If frmDetail.ShowDialog() = DialogResult.OK Then
                    LoadData()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub txtFilter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFilter.KeyPress
        ' Chr(13) is Enter, so filtering runs only on submit, not on each keystroke.
        If e.KeyChar = Chr(13) Then
            Try
                Dim strFilterValue As String = txtFilter.Text.Trim
                Dim band As UltraWinGrid.UltraGridBand = gvData.DisplayLayout.Bands(0)
                ' Clearing first keeps one condition active: filtering "A1" on Reference, then
                ' choosing another column and pressing Enter, removes the Reference condition.
                band.ColumnFilters.ClearAllFilters()
                band.ColumnFilters(m_strFilterColumnName).FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, strFilterValue)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try

        End If
    End Sub

    Private Sub gvData_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gvData.MouseClick
        Dim oUIElement As Infragistics.Win.UIElement
        ' LastElementEntered is the element under the mouse, often a child of a header, so the
        ' code walks up to the HeaderUIElement.
        oUIElement = gvData.DisplayLayout.UIElement.LastElementEntered

        Dim rowhead As Infragistics.Win.UltraWinGrid.HeaderUIElement
        rowhead = TryCast(oUIElement, Infragistics.Win.UltraWinGrid.HeaderUIElement)
        If rowhead Is Nothing Then
            rowhead = TryCast(oUIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement)), Infragistics.Win.UltraWinGrid.HeaderUIElement)
        End If
        If Not rowhead Is Nothing Then
            Dim oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = rowhead.Header.Column
            If oColumn IsNot Nothing Then
                ' Only String columns can become the filter target, matching the Contains
                ' operator; the label then shows, for example, "<Reference>".
                If oColumn.DataType = GetType(String) Then
                    m_strFilterColumnName = oColumn.Key
                    lblFind.Text = "<" & oColumn.Header.Caption & ">"
                End If
            End If
        End If
    End Sub

#End Region
#Region "Form Event"

    Private Sub frmStocktake_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
    Private Sub frmStocktake_Activated(sender As Object, e As EventArgs) Handles Me.Activated
            ' Rewrites the shared status label with this form's count each time it is activated.
            ShowTotalRecords()
    End Sub
#End Region
End Class
