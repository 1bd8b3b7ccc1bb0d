''' <summary>
''' The ConfigOptions that the service and frmBrivoRixAPI read (NetSuite subsidiaries, custom field
''' and record IDs), one row each in a grid. Values are edited in the grid and Save writes every row
''' through clsDbConfigOptions; the service picks them up on its next download timer tick.
''' </summary>
Public Class frmOption
    ''' <summary>
    ''' The keys read with clsDbConfigOptions.GetConfigValue. A key not yet in the table is listed
    ''' with an empty value, so it can be filled in.
    ''' </summary>
    Private Shared ReadOnly m_astrServiceKeys() As String = {"NSSubsidiaryPrimaryID", "NSSubsidiarySecondaryID", "NSDepartmentID", "NSLocationID",
        "NSPOTypeFieldID", "NSPOTypeID", "NSPOJobRefFieldID", "NSPOApprovedID", "NSBrivoRixIDFieldID", "NSBrivoRixInvoiceNoFieldID",
        "NSSaleNoOfPieceFieldID", "NSSaleInvoiceApprovedID", "NSDeleteReasonCodeID"}
    Private m_dtOptions As DataTable

    Private Sub LoadOptions()
        m_dtOptions = clsDbConfigOptions.GetDataTable()
        For Each strKey As String In m_astrServiceKeys
            If m_dtOptions.Select("ConfigKey='" & strKey & "'").Length = 0 Then
                m_dtOptions.Rows.Add(strKey, "", DBNull.Value)
            End If
        Next
        Me.gvData.DataSource = m_dtOptions
    End Sub

    ''' <summary>
    ''' Rows loaded from the table are updated, rows added for missing keys are inserted.
    ''' </summary>
    Private Sub SaveOptions()
        Me.Validate()
        For Each drOption As DataRow In m_dtOptions.Rows
            Dim strKey As String = drOption("ConfigKey") & ""
            Dim strDescription As String = If(IsDBNull(drOption("ConfigDescription")), Nothing, CStr(drOption("ConfigDescription")))
            If drOption.RowState = DataRowState.Added Then
                clsDbConfigOptions.Insert(strKey, drOption("ConfigValue") & "", strDescription)
            ElseIf drOption.RowState = DataRowState.Modified Then
                clsDbConfigOptions.Update(strKey, drOption("ConfigValue") & "", strDescription)
            End If
        Next
        m_dtOptions.AcceptChanges()
    End Sub

    Private Sub frmOption_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.LoadOptions()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Save"
                    Me.SaveOptions()
                    MessageBox.Show("Save Successfully!", "Information")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub
End Class
