Imports System.Drawing.Printing

''' <summary>
''' Edit data, the print preview and the report options.
''' </summary>
Public Class ReportTests
    Inherits ProgramTests

    ''' <summary>
    ''' Look and Click find windows by their exact title, so this must match the report options
    ''' window's Text character for character.
    ''' </summary>
    Private Const strReports As String = "JaldetiaBioutilies Reports"

    ''' <summary>
    ''' Draws each page on a bitmap of its own.
    ''' </summary>
    Private Class PagesController
        Inherits PrintController

        ''' <summary>
        ''' One bitmap per page, in print order. The list belongs to the controller, so PrintPages
        ''' can return it after Print has finished.
        ''' </summary>
        Public ReadOnly Pages As New List(Of Bitmap)

        ''' <summary>
        ''' The document draws each page on the Graphics returned here. A fresh bitmap the size of
        ''' the page bounds lets a test see each printed page as pixels without a printer.
        ''' </summary>
        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            Pages.Add(New Bitmap(e.PageBounds.Width, e.PageBounds.Height))
            Return Graphics.FromImage(Pages.Last())
        End Function
    End Class

    ''' <summary>
    ''' A new controller is made on each call, so the pages of an earlier print never mix with this
    ''' one's.
    ''' </summary>
    Private Shared Function PrintPages(frm As frmPreview) As List(Of Bitmap)
        Dim controller As New PagesController
        frm.PrintDoc.PrintController = controller
        frm.PrintDoc.Print()
        Return controller.Pages
    End Function

    <Fact>
    Public Sub EditDataDelete_Yes_DropsTheDatasetAndItsSounding_No_KeepsThem()
        ' Two data lines, so the imported dataset and the edit grid each hold two rows.
        Dim strFile As String = WriteDataFile("1,2,0.1,0.01", "2,3,0.2,0.02")
        Dim main As New frmMain
        main.ImportCPT(strFile, True)

        Dim intRows As Integer
        ' The steps run from the timer while the edit window's modal loop runs: read the row
        ' count, ask to delete, answer No to the confirmation, then Save to close.
        Dim steps = Answer(Look("Edit Data", Sub(f) intRows = CType(CType(f, frmEditData).dgArray.DataSource, DataTable).Rows.Count),
                           Click("Edit Data", "Delete"), Click("Delete Rigaku Smart Lab data file", "No"), Click("Edit Data", "Save"))
        main.mnuEditData.PerformClick()
        ' An empty queue shows every step was taken. A window that never came up would leave its
        ' step queued.
        Assert.Empty(steps)
        Assert.Equal(2, intRows)
        Assert.Single(objSoundData)
        Assert.Equal(2, CurrentDataset.DataTable.Rows.Count)

        Dim blnEmptied As Boolean
        ' The order matters here: the grid is checked only after Yes, and Save comes last so the
        ' window closes.
        steps = Answer(Click("Edit Data", "Delete"), Click("Delete Rigaku Smart Lab data file", "Yes"),
                       Look("Edit Data", Sub(f) blnEmptied = CType(f, frmEditData).dgArray.DataSource Is Nothing), Click("Edit Data", "Save"))
        main.mnuEditData.PerformClick()
        Assert.Empty(steps)
        Assert.True(blnEmptied)
        Assert.Empty(objSoundData)
        Assert.Null(CurrentDataset.DataTable)
        ' Deleting the dataset forgets the data but leaves the imported file on disk.
        Assert.True(File.Exists(strFile))
    End Sub

    <Fact>
    Public Sub EditDataExcelAndPrint_WriteTheGridsRowsAndPreviewAPictureOfIt()
        ' The values are exact in binary, so the CSV shows them plainly; 1.0 is written as "1".
        Dim tbl As New DataTable
        tbl.Columns.Add("z", GetType(Single))
        tbl.Columns.Add("qc", GetType(Single))
        tbl.Rows.Add(0.5!, 1.25!)
        tbl.Rows.Add(1.0!, 2.5!)
        Dim frm As New frmEditData
        frm.dgArray.DataSource = tbl
        frm.Show()

        ' A unique name in the temp folder keeps runs from reading each other's files.
        Dim strCsv As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
        ' The third argument types the path into the save dialog's file name box before Save is
        ' clicked.
        Dim steps = Answer(Click("Export to Excel", "Save", strCsv))
        frm.btnExcel.PerformClick()
        Assert.Empty(steps)
        ' The header comes from the column names, followed by one line per grid row.
        Assert.Equal({"z,qc", "0.5,1.25", "1,2.5"}, File.ReadAllLines(strCsv))

        frm.btnPrint.PerformClick()
        ' Print opens a preview holding one picture of the grid, the grid's size, one per page,
        ' and it prints as a single page.
        Dim preview As frmPreview = Application.OpenForms.OfType(Of frmPreview)().Single()
        Assert.Equal(frm.dgArray.Size, preview.Graphs.Single().Size)
        Assert.Equal(1, preview.intGraphsInPage)
        Assert.Equal(10, preview.InputCode)
        Assert.Single(PrintPages(preview))
    End Sub

    <Fact>
    Public Sub Preview_PrintsEachRowOfGraphsOnAPageOfItsOwn()
        ' Each graph is a solid colour, so a sampled pixel tells which graph was drawn in a slot.
        Dim colors() As Color = {Color.Red, Color.Green, Color.Blue}
        Dim graphs As New List(Of Image)
        For Each c As Color In colors
            Dim bmp As New Bitmap(20, 20)
            Graphics.FromImage(bmp).Clear(c)
            graphs.Add(bmp)
        Next
        For n As Integer = 1 To 3
            Dim frm As New frmPreview With {.Graphs = graphs, .intGraphsInPage = n, .ReportTitle = "Report"}
            ' This first print is done only so that the second can show whether printing starts
            ' over.
            PrintPages(frm)
            ' A second print starts again at the first row.
            Dim pages As List(Of Bitmap) = PrintPages(frm)
            ' This is a ceiling division. For n = 2, (3 + 2 - 1) \ 2 = 2 pages; n = 1 gives 3
            ' pages and n = 3 gives 1.
            Assert.Equal((3 + n - 1) \ n, pages.Count)
            For p As Integer = 0 To pages.Count - 1
                For j As Integer = 0 To n - 1
                    ' The pixel is taken at the centre of the j-th of n equal columns, 40 pixels
                    ' below a fifth of the page height. For example, n = 2 and j = 1 gives x = 1.5
                    ' × Width / 2.
                    Dim pixel As Color = pages(p).GetPixel(CInt((j + 0.5) * pages(p).Width / n), CInt(40 + pages(p).Height * 0.2))
                    ' k is the graph expected in this slot. On the second page with n = 2, the
                    ' second slot gives k = 3, past the last graph, so that slot must be empty.
                    Dim k As Integer = p * n + j
                    If k < 3 Then
                        Assert.Equal(colors(k).ToArgb(), pixel.ToArgb())
                    Else
                        Assert.DoesNotContain(pixel.ToArgb(), colors.Select(Function(c) c.ToArgb()))
                    End If
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub PreviewPrintAndMakePDF_WriteThePagesWithTheirGraphsToThePrinter()
        Dim strFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' The time is set one second back, so that a file stamped at the very start of the test
        ' still counts as new.
        Dim started As Date = Now.AddSeconds(-1)
        Dim graph As New Bitmap(20, 20)
        Using g As Graphics = Graphics.FromImage(graph)
            g.Clear(Color.Red)
        End Using
        Dim frm As New frmPreview With {.Graphs = New List(Of Image) From {graph}, .intGraphsInPage = 1, .ReportTitle = "Report"}
        frm.Show()
        ' DoEvents lets the preview's Load and Shown handlers run before its buttons are pressed.
        Application.DoEvents()
        ' Prev on the first page stays there.
        frm.btnPrev.PerformClick()
        Assert.Equal(0, frm.prev1.StartPage)
        frm.btnPrint.PerformClick()
        ' The PDF printer names its file after the document, so a new print may write over an old file.
        Dim written As Func(Of String) = Function() If(Not Directory.Exists(strFolder), Nothing,
            Directory.GetFiles(strFolder, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTime(f) > started AndAlso File.ReadAllText(f).TrimEnd().EndsWith("%%EOF")))
        ' A PDF counts only when it is newer than started and ends with %%EOF, so a half-written
        ' file is not taken. WaitFor polls for up to ten seconds.
        WaitFor(Function() written() IsNot Nothing)

        ' Make PDF prints the report on the printer chosen in the print dialog.
        started = File.GetLastWriteTime(written())
        ' Once started has moved to the first file's write time, only a later write of the same
        ' file name satisfies the next wait.
        Dim steps = Answer(Click("Print", "OK"))
        frm.btnMakePDF.PerformClick()
        Assert.Empty(steps)
        WaitFor(Function() written() IsNot Nothing)

        ' Rendered, the page shows the graph where the preview does: across the page, a fifth of the way down.
        Dim strPng As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        ' pdftoppm renders the single page at 20 dpi. With -singlefile the output is written to
        ' strPng with ".png" added and no page number.
        Diagnostics.Process.Start("pdftoppm", $"-r 20 -png -singlefile ""{written()}"" ""{strPng}""").WaitForExit()
        Using page As New Bitmap(strPng & ".png")
            Dim pixel As Color = page.GetPixel(page.Width \ 2, CInt(page.Height * 0.2))
            ' The colour is checked within margins rather than exactly, because rendering can
            ' shift it. The pixel is printed if the check fails.
            Assert.True(pixel.R > 200 AndAlso pixel.G < 50 AndAlso pixel.B < 50, pixel.ToString())
        End Using
    End Sub

    ''' <summary>
    ''' Returns five 0/1 flags followed by the charts-per-page text. After the edits below this
    ''' reads "101102": the first child is unchecked, Selective is off, and 2 charts per page.
    ''' </summary>
    Private Shared Function OptionsShown(f As Form) As String
        With CType(f, frmReportManager)
            Dim nodes = .tvOptions.Nodes
            Return String.Concat(From flag In {nodes(0).Checked, nodes(0).Nodes(0).Checked, nodes(0).Nodes(1).Checked, nodes(1).Checked, .rbSelective.Checked}
                                 Select If(flag, "1", "0")) & .txtCharts_Page.Text
        End With
    End Function

    <Fact>
    Public Sub ReportOptions_AreKeptAndShownAgain_LeaveTheWindowsEnabled_AndABlankChartsPerPageFallsBackToTheDefaults()
        Dim strFile As String = WriteDataFile("1,2,0.1,0.01", "2,3,0.2,0.02")
        Dim main As New frmMain
        Answer(Click("Welcome", "New"))
        main.Show()
        ' Data is imported only after the welcome window has closed.
        WaitFor(Function() Not Application.OpenForms.OfType(Of frmWelcome)().Any())
        main.ImportCPT(strFile, True)
        main.mnuOverlay.PerformClick()

        ' The first child option is unchecked, Onscreen is chosen and 2 charts per page is typed,
        ' then the options are saved.
        Dim steps = Answer(Look(strReports, Sub(f)
                                                With CType(f, frmReportManager)
                                                    .tvOptions.Nodes(0).Nodes(0).Checked = False
                                                    .rbOnscreen.Checked = True
                                                    .txtCharts_Page.Text = "2"
                                                End With
                                            End Sub), Click(strReports, "Save"))
        main.mnuReportOptions.PerformClick()
        Assert.Empty(steps)
        Assert.True(main.Enabled AndAlso main.OverlayWindow.Enabled)
        Dim preview As frmPreview = Application.OpenForms.OfType(Of frmPreview)().Single()
        ' The report is titled with the data file's name, without its folder.
        Assert.Equal(Path.GetFileName(strFile), preview.ReportTitle)
        Assert.Equal(2, preview.intGraphsInPage)
        Assert.Equal(main.OverlayWindow.FirstChart.Size, preview.Graphs(0).Size)
        Assert.Equal(3, preview.Graphs.Count)
        ' The preview is disposed so that the Cancel check below can confirm that no new preview
        ' opens.
        preview.Dispose()

        Dim strShown As String = Nothing
        steps = Answer(Look(strReports, Sub(f) strShown = OptionsShown(f)), Click(strReports, "Cancel"))
        main.mnuReportOptions.PerformClick()
        Assert.Empty(steps)
        Assert.Equal("101102", strShown)
        Assert.True(main.Enabled AndAlso main.OverlayWindow.Enabled)
        Assert.Empty(Application.OpenForms.OfType(Of frmPreview)())

        ' A blank charts-per-page box is saved and then read back through a fresh options window.
        steps = Answer(Look(strReports, Sub(f) CType(f, frmReportManager).txtCharts_Page.Text = ""), Click(strReports, "Save"))
        main.mnuReportOptions.PerformClick()
        Assert.Equal(1, Application.OpenForms.OfType(Of frmPreview)().Single().intGraphsInPage)
        steps = Answer(Look(strReports, Sub(f) strShown = OptionsShown(f)), Click(strReports, "Cancel"))
        main.mnuReportOptions.PerformClick()
        ' All the options return to their defaults, not just the charts per page.
        Assert.Equal("111111", strShown)
    End Sub

End Class
