Imports System.IO

Namespace Global.JaldetiaTools

    Public Module ForSavingObject

        ''' <summary>
        ''' A table with the X and Y of each point.
        ''' </summary>
        Public Function PointsToTable(points() As PointF) As DataTable
            Dim tbl As New DataTable
            tbl.Columns.Add("X", GetType(Single))
            tbl.Columns.Add("Y", GetType(Single))
            For Each pt As PointF In points
                tbl.Rows.Add(pt.X, pt.Y)
            Next
            Return tbl
        End Function

        ''' <summary>
        ''' Asks for a file name and writes there an RTF document, which Word opens, holding the picture
        ''' and, when blnTable is True, the table's rows. A cancelled dialog writes nothing.
        ''' </summary>
        Public Sub SaveToWord(picture As Image, strTitle As String, tbl As DataTable, blnTable As Boolean)
            Dim dlgSave As New SaveFileDialog With {.Title = strTitle, .Filter = "Word document (*.rtf)|*.rtf"}
            If dlgSave.ShowDialog() <> DialogResult.OK Then Exit Sub

            Dim rtf As New Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}" & vbCrLf)
            Using ms As New MemoryStream
                picture.Save(ms, Imaging.ImageFormat.Png)
                rtf.AppendFormat("{{\pict\pngblip\picw{0}\pich{1}\picwgoal{2}\pichgoal{3} ", picture.Width, picture.Height, picture.Width * 15, picture.Height * 15)
                rtf.Append(BitConverter.ToString(ms.ToArray()).Replace("-", "")).Append("}\par" & vbCrLf)
            End Using
            If blnTable Then
                For Each row As DataRow In tbl.Rows
                    rtf.Append("\trowd")
                    For intCol As Integer = 1 To tbl.Columns.Count
                        rtf.Append("\cellx" & intCol * 2000)
                    Next
                    For Each cell As Object In row.ItemArray
                        rtf.Append("\pard\intbl " & Convert.ToString(cell) & "\cell")
                    Next
                    rtf.Append("\row" & vbCrLf)
                Next
            End If
            File.WriteAllText(dlgSave.FileName, rtf.Append("}").ToString())
        End Sub

    End Module

End Namespace
