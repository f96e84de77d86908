' A print preview window that lays out a report of a title, an optional assumption block and a
' list of graph images placed a fixed number per page. BeginPrint on PrintDoc resets the page
' counter. Each PrintPage call then lays out the next page through printFreeForm, which reads the
' public report fields and advances the counter. The menu and toolbar handlers change the
' preview's zoom and start page, edit page settings, or print the same document to a printer.
Imports System.ComponentModel
Imports System.Drawing.Printing

Public Class frmPreview
    Public InputCode As Short

    ''' <summary>
    ''' Counts the pages laid out since BeginPrint. Multiplied by intGraphsInPage, it gives the
    ''' index of the first graph on the next page.
    ''' </summary>
    Private mintPage As Integer
    Private mintCnt As Single

    Public InsertAssumptions As Boolean
    Public Graphs As List(Of Image)
    Public AssumptionText As String

    ''' <summary>
    ''' Graphs per page and the divisor for each graph's slot width.
    ''' </summary>
    Public intGraphsInPage As Byte
    Public ReportTitle As String

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, _
        ByVal ev As System.Drawing.Printing.PrintPageEventArgs) _
        Handles PrintDoc.PrintPage
        ' Mono's printer Graphics reports an empty VisibleClipBounds, which printFreeForm lays the page
        ' out in, so there the page is laid out on a bitmap of the page's size and that is printed.
        If Not ev.Graphics.VisibleClipBounds.IsEmpty Then
            printFreeForm(ev)
            Return
        End If
        ' A Graphics made from this bitmap clips to the bitmap's size, so printFreeForm lays out
        ' over the whole page. The result is then scaled back onto PageBounds.
        Using page As New Bitmap(ev.PageBounds.Width, ev.PageBounds.Height)
            Using g As Graphics = Graphics.FromImage(page)
                Dim pageArgs As New PrintPageEventArgs(g, ev.MarginBounds, ev.PageBounds, ev.PageSettings)
                printFreeForm(pageArgs)
                ' printFreeForm sets HasMorePages on the substitute arguments, so it is copied
                ' back here; otherwise printing would stop after one page.
                ev.HasMorePages = pageArgs.HasMorePages
            End Using
            ev.Graphics.DrawImage(page, ev.PageBounds)
        End Using
    End Sub

    Private Sub frmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub PrintDoc_BeginPrint(sender As Object, e As CancelEventArgs) Handles PrintDoc.BeginPrint
        ' Without this reset, a print after a preview would start past the last graph.
        mintPage = 0
    End Sub

    ''' <summary>
    ''' Lays out one page: the title at the top left of the printable area, an optional assumption
    ''' block, then the next row of intGraphsInPage graphs side by side inside a framed area.
    ''' mintPage counts the pages printed, and HasMorePages tells the document that rows remain.
    ''' </summary>
    Private Sub printFreeForm(e As PrintPageEventArgs)
        Dim divider As Integer = 40

        ' The zero-size rect anchors every later offset at the top left of the printable area.
        Dim rect As New Rectangle(e.Graphics.VisibleClipBounds.X, e.Graphics.VisibleClipBounds.Y, 0, 0)
        ' The default graph area starts 40 units below the top, spans the full width and takes 40%
        ' of the height. On a 1000-high area it runs from Y+40 with height 400.
        Dim imageRect As New Rectangle(rect.X, rect.Y + rect.Height + divider, e.Graphics.VisibleClipBounds.Width, e.Graphics.VisibleClipBounds.Height * 0.4)
        Dim rectF As New RectangleF(rect.X, rect.Y + rect.Height, rect.Width, rect.Height)
        Using fntTitle As New Font("Arial", 14, FontStyle.Bold)
            e.Graphics.DrawString(ReportTitle, fntTitle, Brushes.Black, rectF)
        End Using

        If InsertAssumptions Then
            rectF = New RectangleF(rect.X, rect.Y + rect.Height + 20, e.Graphics.VisibleClipBounds.Width, 25)
            e.Graphics.FillRectangle(Brushes.Lavender, rectF)
            rectF = New RectangleF(rect.X, rect.Y + rect.Height + 20, rect.Width, 25)
            Using fntHeader As New Font("Arial", 9, FontStyle.Regular)
                e.Graphics.DrawString("Assumption", fntHeader, Brushes.Black, rectF)
            End Using

            ' The assumption text uses the graph area moved down by a tenth of its height and
            ' shrunk to 80%: from Y+40 and 400 high, it becomes Y+80 and 320 high.
            imageRect = New Rectangle(imageRect.X, imageRect.Y + (imageRect.Height * 0.1), imageRect.Width, imageRect.Height * 0.8)
            Using strFormat As New StringFormat(), fntText As New Font("Arial", 10, FontStyle.Bold)
                strFormat.Alignment = StringAlignment.Near
                strFormat.LineAlignment = StringAlignment.Near
                e.Graphics.DrawString(AssumptionText, fntText, Brushes.DarkSlateGray, imageRect, strFormat)
            End Using

            ' The graph area is then placed below the text, again 40% of the page high. With the
            ' numbers above: Y = 80 + 320 × 1.1 = 432, height 400.
            imageRect = New Rectangle(imageRect.X, imageRect.Y + (imageRect.Height * 1.1), imageRect.Width, e.Graphics.VisibleClipBounds.Height * 0.4)
        End If
        e.Graphics.DrawRectangle(Pens.Black, imageRect)

        If Graphs Is Nothing Then Return

        ' Example: a 750-wide area with 2 graphs per page gives two 375-wide slots.
        Dim drawingSize As New Size(imageRect.Width \ intGraphsInPage, imageRect.Height)
        'Draw graph
        Dim i As Integer = mintPage * intGraphsInPage
        ' i is taken before the increment, so each call moves on by one page's worth of graphs.
        mintPage += 1
        For j As Integer = 0 To intGraphsInPage - 1
            ' On the last page, slots past the end of Graphs are left empty inside the frame.
            If i + j < Graphs.Count Then
                e.Graphics.DrawImage(Graphs(i + j), New Rectangle(New Point(imageRect.X + (j * drawingSize.Width), imageRect.Y), drawingSize))
                e.Graphics.DrawRectangle(Pens.Black, New Rectangle(New Point(imageRect.X + (j * drawingSize.Width), imageRect.Y), drawingSize))
            End If
        Next
        ' Example: 5 graphs at 2 per page. i = 0 and i = 2 ask for more pages, and i = 4 does not
        ' (6 < 5 is false), so 3 pages print.
        If i + intGraphsInPage < Graphs.Count Then e.HasMorePages = True

    End Sub

    Private Sub dt1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Mono's preview control leaves its own controller on the document, so set the printer's again.
        PrintDoc.PrintController = New StandardPrintController()
        PrintDoc.Print()
    End Sub

    Private Sub Zoom50MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zoom50MenuItem.Click
        Me.prev1.Zoom = 0.5
    End Sub

    Private Sub Zoom100MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zoom100MenuItem.Click
        Me.prev1.Zoom = 1.0
    End Sub

    Private Sub Zoom200MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zoom200MenuItem.Click
        Me.prev1.Zoom = 2.0
    End Sub

    Private Sub Zoom400MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zoom400MenuItem.Click
        Me.prev1.Zoom = 4.0
    End Sub

    Private Sub Zoom50Percent(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.prev1.Zoom = 0.5
    End Sub

    Private Sub PageZoom(ByVal sender As Object, ByVal e As System.EventArgs) Handles PagesToolStripMenuItem.Click, PageToolStripMenuItem.Click
        Me.prev1.Zoom = 0.5
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        prev1.StartPage = prev1.StartPage + 1
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        ' Keeps the start page from going below the first page.
        prev1.StartPage = Math.Max(prev1.StartPage - 1, 0)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub ZoomInToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomInToolStripMenuItem.Click
        prev1.Zoom = prev1.Zoom + 0.1
    End Sub

    Private Sub ZoomOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomOutToolStripMenuItem.Click
        ' Zooming out is allowed only while the zoom is above 0.5, so the smallest zoom reached is
        ' just above 0.4.
        If prev1.Zoom <= 0.5 Then Return
        prev1.Zoom = prev1.Zoom - 0.1
    End Sub


    Private Sub btnPageSettings_Click(sender As Object, e As EventArgs) Handles btnPageSettings.Click
        PageSetupDialog.Document = PrintDoc
        If PageSetupDialog.ShowDialog() = DialogResult.OK Then
            ' Copying the chosen settings back means later previews and prints use them.
            PrintDoc.DefaultPageSettings = PageSetupDialog.PageSettings
        End If
    End Sub

    Private Sub btnMakePDF_Click(sender As Object, e As EventArgs) Handles btnMakePDF.Click
        ' The report goes to the printer chosen, so a PDF printer makes the PDF.
        prnPrintDialog.UseEXDialog = True
        prnPrintDialog.Document = PrintDoc
        ' Prints through btnPrint_Click so the standard controller is set again before printing to
        ' the chosen printer.
        If prnPrintDialog.ShowDialog() = DialogResult.OK Then btnPrint_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Always returns an empty string.
    ''' </summary>
    Public Function getAnalysisAssumptions_Settings() As String

        Dim strOptionsDetails As String = ""

        Return strOptionsDetails

    End Function
End Class
