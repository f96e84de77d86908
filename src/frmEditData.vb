' A form that shows data in the dgArray grid and lets the user export it to Excel, print-preview
' it, or discard it after a Yes/No prompt. The delete handler detaches the grid on Yes and records
' the answer in blnConfirmed, which is public so code holding the form can read it.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart

Public Class frmEditData

	Public strFilename As String	' Name of CPT file
	''' <summary>
	''' Defaults to False and is set only by the delete handler, so it stays False until the user
	''' answers the prompt.
	''' </summary>
	Public blnConfirmed As Boolean	' confirm deletion

	Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
		Dim Msg As String
		Msg = "Are you sure you want to delete this Rigaku Smart Lab data file?" _
			& vbCrLf & "All information will be lost! (Cannot be undone)"
		Dim delete As DialogResult = MessageBox.Show(Msg, "Delete Rigaku Smart Lab data file", MessageBoxButtons.YesNo)
		If delete = DialogResult.Yes Then
			' On Yes the grid is cleared before the flag is set, and no file is touched here.
			Call ClearAll()
			blnConfirmed = True
		Else
			blnConfirmed = False
		End If
	End Sub

	Private Sub ClearAll()
		' Only unbinds the grid from its data source, so the grid shows nothing.
		dgArray.DataSource = Nothing
	End Sub

	Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
		ExportToExcel(dgArray)
	End Sub

	Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

	End Sub

	Private Sub btnCancel_Click(sender As Object, e As EventArgs)

	End Sub

	Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
       PrintPreview(dgArray, 10, "")
    End Sub

	Private Sub dgArray_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgArray.SelChange
	End Sub

    Private Sub frmEditData_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

	Private Sub dgArray_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs)
	End Sub

	Private Sub DrawChart(_Chart As C1Chart, cl As String)
	End Sub

	Private Sub dgArray_AfterAddRow(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles dgArray.AfterAddRow

	End Sub

	Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
	End Sub
End Class
