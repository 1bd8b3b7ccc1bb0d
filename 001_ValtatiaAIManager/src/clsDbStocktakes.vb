Imports System.Data.SqlClient


''' <summary>
''' Data class of the Stocktakes table, with the members frmStocktake calls: the list it shows
''' and the delete of one stocktake.
''' </summary>
Friend NotInheritable Class clsDbStocktakes

	Friend Shared Sub Delete(ByVal guidID As Guid)

		Try
			Dim strDelete As String = "" _
			  & "DELETE FROM [Stocktakes] " _
			  & "WHERE [ID] = @ID"

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using cmDelete As New SqlCommand(strDelete, scConnection)
					cmDelete.Parameters.AddWithValue("@ID", guidID)

					' Deleting an ID that does not exist affects zero rows and raises no error.
					cmDelete.ExecuteNonQuery()
				End Using

				scConnection.Close()
			End Using

		Catch exAbort As System.Threading.ThreadAbortException
			Throw
		Catch ex As Exception
			Throw New ApplicationException("clsDbStocktakes.Delete: Error deleting data from table ""Stocktakes"": " & ex.Message, ex)
		End Try

	End Sub

	''' <summary>
	''' Builds its own connection and returns a plain DataTable of the stocktakes, newest first,
	''' leaving out the uploaded ones when blnExcludeUploadedStocktakes is True.
	''' </summary>
	Friend Shared Function GetStocktakeList(Optional ByVal blnExcludeUploadedStocktakes As Boolean = True) As DataTable
		Dim dt As DataTable

		Try
			Dim str_SQLSelect As String = "" _
				& "SELECT " _
				& "[ID], " _
				& "[Reference], " _
				& "[Comment], " _
				& "[IsUploaded], " _
				& "[DateCreated], " _
				& "[DateUploaded] " _
				& "FROM [Stocktakes]"
			If blnExcludeUploadedStocktakes Then
				' A NULL IsUploaded counts as not uploaded, the same as 0.
				str_SQLSelect += " WHERE [IsUploaded] IS NULL OR [IsUploaded]=0"
			End If
			str_SQLSelect += " ORDER BY [DateCreated] DESC"

			Using scConnection As New SqlConnection(g_strConnectionString)
				scConnection.Open()

				Using cmSelect As New SqlCommand(str_SQLSelect, scConnection)
					Using daSelect As New SqlDataAdapter(cmSelect)
						dt = New DataTable("Stocktakes")
						daSelect.Fill(dt)
					End Using
				End Using

				scConnection.Close()
			End Using

		Catch ex As Exception
			Throw New ApplicationException("clsDbStocktakes.GetStocktakeList: Error retrieving data from table ""Stocktakes"": " & ex.Message, ex)
		End Try

		Return dt
	End Function

End Class
