Imports MYOB.AccountRight.SDK.Contracts

''' <summary>
''' Lists the company files of the AccountRight API in the settings; OK (or a double click) returns
''' the picked file's Id in MyCompanyFile and its name in MyCompanyName.
''' </summary>
Public Class frmMyobCompanyList
    ''' <summary>
    ''' These stay empty unless OK succeeds; the caller reads them after the dialog returns
    ''' DialogResult.OK.
    ''' </summary>
    Public MyCompanyFile As String = ""
    Public MyCompanyName As String = ""

    Private Sub frmMyobCompanyList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sets g_maMyob, which the loop below reads the company files from.
            clsMyobHelper.ConnectToMyob(False)
            Dim dtFiles As New DataTable
            dtFiles.Columns.Add("Id", GetType(String))
            dtFiles.Columns.Add("Name", GetType(String))
            dtFiles.Columns.Add("LibraryPath", GetType(String))
            For Each objFile As CompanyFile In g_maMyob.GetCompanyFiles()
                ' Id is stored as text so it can be compared with the saved MYOBCompanyFile
                ' setting and returned as a string.
                dtFiles.Rows.Add(objFile.Id.ToString, objFile.Name, objFile.LibraryPath)
            Next
            gvData.DataSource = dtFiles
            gvData.Columns("Id").Visible = False
            gvData.Columns("LibraryPath").HeaderText = "Library Path"
            ' The saved company file starts selected.
            For Each row As DataGridViewRow In gvData.Rows
                If CStr(row.Cells("Id").Value).Equals(g_AppSettings.MYOBCompanyFile, StringComparison.OrdinalIgnoreCase) Then
                    ' The Name cell is used because the hidden Id cell cannot become current. The
                    ' match ignores case, and with no match the grid keeps its default current
                    ' row.
                    gvData.CurrentCell = row.Cells("Name")
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' This is Nothing when the list is empty or no row is current.
        If gvData.CurrentRow Is Nothing Then
            MessageBox.Show("Please select a company file!", "Information")
            Exit Sub
        End If
        MyCompanyFile = CStr(gvData.CurrentRow.Cells("Id").Value)
        MyCompanyName = CStr(gvData.CurrentRow.Cells("Name").Value)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub gvData_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gvData.CellDoubleClick
        ' RowIndex is -1 on the header row, so only a double click on a data row confirms.
        If e.RowIndex >= 0 Then btnOK.PerformClick()
    End Sub
End Class
