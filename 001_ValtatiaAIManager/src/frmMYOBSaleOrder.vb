' Lists sale orders from clsDbOrders in an Infragistics grid and lets the user delete, refresh,
' open and filter them. LoadData binds the order table, hides internal columns and stores the row
' count. ShowTotalRecords writes that count to the MDI parent's status bar on load and each time
' the form is activated. A confirmed delete, the Refresh tool and a detail dialog closed with OK
' all call LoadData again. Clicking a string column's header picks the column that the
' Enter-triggered text filter searches.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class frmMYOBSaleOrder

    Private m_frmWatingStatus As frmWaitingStatus
    ''' <summary>
    ''' Cached so that Activated can restore the status bar text without querying the orders again.
    ''' </summary>
    Private m_intTotalRecords As Integer = 0
    ''' <summary>
    ''' Starts as CustomerName and changes only when a string column's header is clicked.
    ''' </summary>
    Private m_strFilterColumnName As String = "CustomerName"
    Private Sub ShowTotalRecords()
        ' The form must be an MDI child of frmMain, or this cast or the member access that follows
        ' throws.
        Dim frmMainTemp = DirectCast(Me.MdiParent, frmMain)
        frmMainTemp.tssTotalRecords.Text = "Total records: " + m_intTotalRecords.ToString
    End Sub
    Private Sub LoadData()
        Dim t As DataTable

        Try
            t = clsDbOrders.GetOrderList(True) 'Get all order
            Me.gvData.DataSource = t

            Me.gvData.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect

            ' Each hidden key must exist in the returned table; a missing one throws into the
            ' catch below, which leaves the record count unchanged.
            Me.gvData.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("CustomerID").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("CustomerNumber").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("OrderNumber").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("Reference").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("Comment").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("IsUploaded").Hidden = True
            Me.gvData.DisplayLayout.Bands(0).Columns("DateUploaded").Hidden = True

            ' Counts the rows in the bound table, so a grid filter applied later does not change
            ' the shown total.
            m_intTotalRecords = CInt(t.Rows.Count.ToString)
            ShowTotalRecords()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmSaleOrder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadData()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub frmMYOBSaleOrder_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ShowTotalRecords()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim gID As Guid
        Dim msg As String

        Try
            Select Case e.Tool.Key
                Case "DeleteOrder"
                    If Me.gvData.ActiveRow Is Nothing = False Then
                        ' ID must hold a Guid and DateCreated a non-null DateTime, or the cast
                        ' throws and the error appears before any confirmation.
                        gID = CType(Me.gvData.ActiveRow.Cells("ID").Value, Guid)
                        ' Concatenating with an empty string shows a null customer name as blank
                        ' text.
                        Dim OrderCustomer As String = Me.gvData.ActiveRow.Cells("CustomerName").Value & ""
                        Dim OrderCreatedDate = CType(Me.gvData.ActiveRow.Cells("DateCreated").Value, DateTime)

                        msg = "Delete Order:" & vbCrLf
                        ' The date is shown day first, with a two-digit day and month and a
                        ' four-digit year.
                        msg = msg & " - Date: " & OrderCreatedDate.ToString("dd/MM/yyyy") & vbCrLf
                        msg = msg & " - Cust: " & OrderCustomer & vbCrLf & vbCrLf
                        msg = msg & "Are you sure you want to continue?"

                        If MessageBox.Show(msg, "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                       Windows.Forms.DialogResult.Yes Then
                            ' The grid is reloaded after deleting, so the removed row and the
                            ' total record count both update.
                            clsDbOrders.Delete(gID)
                            LoadData()
                        End If
                    Else
                        MessageBox.Show("Please select a record!", "Information")
                    End If

                Case "Refresh"
                    LoadData()

                Case Else
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")

        End Try

    End Sub

    ''' <summary>
    ''' Setting DataSource in LoadData raises this event, so the captions and auto-fit are applied
    ''' again on every reload.
    ''' </summary>
    Private Sub gvOrders_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles gvData.InitializeLayout
        Dim band As UltraGridBand
        Dim layout As UltraGridLayout

        Try
            layout = e.Layout
            band = layout.Bands(0)
            layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            band.Columns("CustomerName").Header.Caption = "Customer Name"
            band.Columns("DateCreated").Header.Caption = "Created Date"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")

        End Try

    End Sub

    Private Sub gvData_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles gvData.DoubleClickRow
        Try
            ' Passes the underlying DataRow of the double-clicked row to the detail form.
            Dim drv As DataRowView = CType(Me.gvData.ActiveRow.ListObject, DataRowView)

            ' Using disposes the dialog, and the grid reloads only when the dialog returns OK.
            Using frm As New frmSaleOrderDetail(drv.Row)
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LoadData()
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")

        End Try
    End Sub

    Private Sub txtFilter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFilter.KeyPress
        ' Only Enter applies the filter; other keys are typed into the box as normal.
        If e.KeyChar = ChrW(CInt(Keys.Enter)) Then
            Dim strFilter As String
            Try
                strFilter = Me.txtFilter.Text.Trim()
                Dim band As UltraGridBand = Me.gvData.DisplayLayout.Bands(0)
                ' Clearing first leaves one Contains condition on one column, so switching columns
                ' drops the old filter.
                band.ColumnFilters.ClearAllFilters()
                band.ColumnFilters(m_strFilterColumnName).FilterConditions.Add(
                    FilterComparisionOperator.Contains, strFilter)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try
        End If
    End Sub

    Private Sub gvData_MouseClick(sender As Object, e As MouseEventArgs) Handles gvData.MouseClick
        Dim lue As Infragistics.Win.UIElement = Me.gvData.DisplayLayout.UIElement.LastElementEntered
        ' A click can land on a child element inside the header, so the header is also looked for
        ' among the ancestors.
        Dim hue As HeaderUIElement = TryCast(lue, HeaderUIElement)

        If hue Is Nothing Then
            hue = TryCast(lue.GetAncestor(GetType(HeaderUIElement)), HeaderUIElement)
        End If

        If hue Is Nothing Then Exit Sub

        Dim col As UltraGridColumn = hue.Header.Column

        If col Is Nothing Then Exit Sub

        ' Only string columns can become the filter column; the label shows the caption in angle
        ' brackets, such as "<Customer Name>".
        If col.DataType Is GetType(System.String) Then
            m_strFilterColumnName = col.Key
            lblFind.Text = "<" & col.Header.Caption & ">"
        End If
    End Sub

End Class
