Imports System.Globalization
Imports System.IO
Imports C1.Win.C1FlexGrid

Namespace Global.JaldetiaTools

    Public Module mdlGridTools

        ''' <summary>
        ''' Asks for a file name and writes the grid's table there as CSV, which Excel opens: a header line,
        ''' then a line for each row.
        ''' </summary>
        Public Sub ExportToExcel(grid As C1FlexGrid)
            Dim tbl As DataTable = TryCast(grid.DataSource, DataTable)
            Dim dlgSave As New SaveFileDialog With {.Title = "Export to Excel", .Filter = "Excel CSV file (*.csv)|*.csv"}
            If tbl Is Nothing OrElse dlgSave.ShowDialog() <> DialogResult.OK Then Exit Sub

            Dim lines As New List(Of String) From {String.Join(",", From col As DataColumn In tbl.Columns Select col.ColumnName)}
            For Each row As DataRow In tbl.Rows
                lines.Add(String.Join(",", From cell In row.ItemArray Select Convert.ToString(cell, CultureInfo.InvariantCulture)))
            Next
            File.WriteAllLines(dlgSave.FileName, lines)
        End Sub

        ''' <summary>
        ''' Opens the print preview on a picture of the grid.
        ''' </summary>
        Public Sub PrintPreview(grid As C1FlexGrid, intCode As Short, strTitle As String)
            Dim frm As New JallaZa.frmPreview With {.Graphs = New List(Of Image) From {getPicture(grid)}, .intGraphsInPage = 1, .ReportTitle = strTitle, .InputCode = intCode}
            frm.Show()
        End Sub

        ''' <summary>
        ''' A picture of the control as it is drawn now.
        ''' </summary>
        Public Function getPicture(ctl As Control) As Image
            Dim bmp As New Bitmap(ctl.Width, ctl.Height)
            ctl.DrawToBitmap(bmp, New Rectangle(0, 0, ctl.Width, ctl.Height))
            Return bmp
        End Function

    End Module

End Namespace
