''' <summary>
''' The start (the welcome dialog and the main window) and importing a CPT file.
''' </summary>
Public Class ImportTests
    Inherits ProgramTests

    <Fact>
    Public Sub WelcomeButtons_KeepTheirResultCodeAndClose()
        Dim codes As New List(Of Byte)
        ' The empty name stands for closing the window without any button. The expected codes are
        ' 1 for Open, 2 for New, 3 for Example and 0 for a plain close.
        For Each strButton As String In {"btnOpen", "btnNew", "btnExample", ""}
            Dim frm As New frmWelcome
            frm.Show()
            If strButton = "" Then frm.Close() Else CType(frm.Controls(strButton), Button).PerformClick()
            ' Each button closes and disposes the welcome form, yet intResults is still read from
            ' it afterwards.
            Assert.True(frm.IsDisposed)
            codes.Add(frm.intResults)
        Next
        Assert.Equal(New Byte() {1, 2, 3, 0}, codes)
    End Sub

    <Fact>
    Public Sub WelcomeExample_ImportsTheExampleFileSilently_AndNewLoadsNothing()
        Dim main As New frmMain
        Answer(Click("Welcome", "New"))
        main.Show()
        WaitFor(Function() Not Application.OpenForms.Cast(Of Form)().Any(Function(f) TypeOf f Is frmWelcome))
        Application.DoEvents()
        ' frmMain_Shown acts only on codes 1 and 3, so New (2) closes the welcome dialog and
        ' imports nothing.
        Assert.Empty(objSoundData)
        main.Dispose()

        main = New frmMain
        Answer(Click("Welcome", "Example"))
        main.Show()
        ' Example (3) imports Example.csv from the program's folder in silent mode, so there is no
        ' import dialog to answer. The file holds 12 rows under z, qc, fs and u2.
        WaitFor(Function() objSoundData.Count = 1)
        Assert.Equal("Example.csv", Path.GetFileName(CurrentDataset.Properties.FileName))
        Assert.Equal({"z", "qc", "fs", "u2"}, CurrentDataset.DataTable.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
        Assert.Equal(12, CurrentDataset.DataTable.Rows.Count)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub WelcomeOpen_ImportsTheChosenFileThroughTheImportDialog_WhoseUnitBoxesCanBeChosen()
        Dim strFile As String = WriteDataFile("0.5,1.2,0.02,0.01", "1.0,2.5,0.04,0.02", "1.5,3.5,0.05,0.03")
        Dim previewRows As New List(Of Integer)
        Dim blnUnitsShown As Boolean
        ' The steps follow the path from the welcome Open button through mnuOpen's file dialog
        ' into frmImportCPT. There Look inspects the form before Submit is clicked.
        Dim steps = Answer(Click("Welcome", "Open"), Click("Open a CPT data file", "Open", strFile),
                           Look("Open a file", Sub(f)
                                                   With CType(f, frmImportCPT)
                                                       blnUnitsShown = {.cmbInput_Length, .cmbInput_qc, .cmbInput_u2, .cmbInput_fs, .cmbOutput_Length, .cmbOutput_qc, .cmbOutput_u2, .cmbOutput_fs}.All(
                                                           Function(c) f.GetChildAtPoint(c.Location + New Size(c.Width \ 2, c.Height \ 2)) Is c)
                                                       previewRows.Add(CType(.dgDataPreview.DataSource, DataTable).Rows.Count)
                                                       .txtHeaderLines.Text = "1"
                                                       ' Setting the header lines to 1 updates the preview
                                                       ' before the next line runs, so its 3 rows become 2.
                                                       previewRows.Add(CType(.dgDataPreview.DataSource, DataTable).Rows.Count)
                                                   End With
                                               End Sub),
                           Click("Open a file", "Submit"))
        Dim main As New frmMain
        main.Show()
        WaitFor(Function() objSoundData.Count = 1)
        Assert.Empty(steps)
        ' A header line typed into the dialog drops the first line from the preview and the import.
        Assert.Equal({3, 2}, previewRows)
        ' Each unit box lies in front, where it can be chosen.
        Assert.True(blnUnitsShown)
        Assert.Equal(strFile, CurrentDataset.Properties.FileName)
        Assert.Equal(1, CurrentDataset.Properties.HeaderLines)
        ' With the first line skipped, row 0 is 1.0, 2.5, 0.04, 0.02 and row 1 is 1.5, 3.5, 0.05,
        ' 0.03. So qc in row 0 is 2.5 and u2 in row 1 is 0.03.
        Assert.Equal(2.5!, CurrentDataset.DataTable.Rows(0)("qc"))
        Assert.Equal(0.03!, CurrentDataset.DataTable.Rows(1)("u2"))
        ' Column 0, depth, gives no participant, so the names come from columns 1 to 3. Value(0)
        ' reads the depth column itself.
        Assert.Equal({"qc", "fs", "u2"}, objSoundData(0).Participant.Select(Function(p) p.ParticipantName))
        Assert.Equal({1.0, 1.5}, objSoundData(0).Value(0))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ImportSilently_AddsASoundingForEachFile()
        Dim main As New frmMain
        main.ImportCPT(WriteDataFile("1,2,0.1,0.01", "2,3,0.2,0.02"), True)
        main.ImportCPT(WriteDataFile("1,5,0.3,0.03", "2,6,0.4,0.04", "3,7,0.5,0.05"), True)
        ' CurrentDataset is the last import, with three rows. Test(1) is the second sounding, and
        ' Value(1) is its qc column: 5, 6, 7.
        Assert.Equal(2, objSoundData.Count)
        Assert.Equal(3, CurrentDataset.DataTable.Rows.Count)
        Assert.Equal({5.0, 6.0, 7.0}, Test(1).Value(1))
    End Sub

    <Fact>
    Public Sub OpenFile_HonoursHeaderLinesAndDelimiterAndReadsAFifthColumnAsVs()
        ' Two header lines skip both the names line and the units line.
        Dim props As New stFileProperties With {.HeaderLines = 2, .Delimeter = enDelimeter.Semicolon,
            .FileName = WriteDataFile("Depth;qc;fs;u2;vs", "m;MPa;MPa;MPa;m/s", "1.0;2.0;0.1;0.01;150", "2.0;3.0;0.2;0.02;180")}
        Dim frm As New frmImportCPT
        frm.OpenFile(props, True)
        Assert.True(frm.blnConfirmed)
        ' The column numbers that OpenFile sets count from 1, one per field, so the fifth field
        ' becomes vs_col 5.
        Assert.Equal({1.0!, 2.0!, 3.0!, 4.0!, 5.0!}, {props.Z_col, props.qc_col, props.fs_col, props.u2_col, props.vs_col})

        Dim dataset As New stCPT_Dataset With {.Properties = props}
        ' ImportFromFile reads with the properties found above, giving two rows with vs 150 and
        ' 180.
        Assert.True(dataset.ImportFromFile())
        Assert.Equal(2, dataset.DataTable.Rows.Count)
        Assert.Equal(180.0!, dataset.DataTable.Rows(1)("vs"))
    End Sub

    <Fact>
    Public Sub OpenFile_MissingFileOrCancelledDialog_LeavesTheCallersPropertiesAsTheyWere()
        Dim strMissing As String = Path.Combine(Path.GetTempPath(), "no such file.csv")
        Dim props As New stFileProperties With {.FileName = strMissing, .HeaderLines = 3}
        Dim strMessage As String = Nothing
        Dim steps = Answer(Look("Error", Sub(f) strMessage = MessageText(f)), Click("Error", "OK"))
        Dim frm As New frmImportCPT
        frm.OpenFile(props, False)
        Assert.Empty(steps)
        ' A missing file shows an error and leaves props as they were, with HeaderLines still 3
        ' and Z_col still 0.
        Assert.Contains("does not exist", strMessage)
        Assert.Equal(3, props.HeaderLines)
        Assert.Equal(0!, props.Z_col)

        props.FileName = WriteDataFile("1,2,0.1,0.01")
        steps = Answer(Click("Open a file", "Cancel"))
        frm.OpenFile(props, False)
        Assert.Empty(steps)
        ' Cancelling the dialog leaves blnConfirmed False and props unchanged too.
        Assert.False(frm.blnConfirmed)
        Assert.Equal(3, props.HeaderLines)
        Assert.Equal(0!, props.Z_col)
    End Sub

    <Fact>
    Public Sub ImportFromFile_UnreadableLine_ReturnsFalseAndChangesNothing()
        Dim oldTable As New DataTable
        ' Column numbers are set here directly, because OpenFile is not called to find them.
        Dim dataset As New stCPT_Dataset With {.DataTable = oldTable, .Properties = New stFileProperties With {
            .Delimeter = enDelimeter.Comma, .Z_col = 1, .qc_col = 2, .fs_col = 3, .u2_col = 4,
            .FileName = WriteDataFile("1,2,0.1,0.01", "2,three,0.2,0.02")}}
        Assert.False(dataset.ImportFromFile())
        Assert.Same(oldTable, dataset.DataTable)
        Assert.Contains("Line 2", strErrorMSG)

        dataset.Properties.FileName = WriteDataFile("1,2,0.1")
        ' A line of three fields, where u2_col asks for a fourth, fails in the same way.
        Assert.False(dataset.ImportFromFile())
        Assert.Same(oldTable, dataset.DataTable)
    End Sub

End Class
