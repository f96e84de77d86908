Imports C1.Win.C1Chart

''' <summary>
''' The overlay, the SBT chart and the two plot windows.
''' </summary>
Public Class ChartTests
    Inherits ProgramTests

    <Fact>
    Public Sub Overlay_ListsTheHoles_AndRefreshDrawsASeriesPerHoleShowingTheTickedOnes_InTheWindowAndFreesTheMutex()
        Dim main As New frmMain
        ' The two soundings have three and two rows with columns z, qc, fs and u2. The first has
        ' qc 2, 3, 4 and the second has u2 0.04, 0.05; the chart asserts below check these values.
        main.ImportCPT(WriteDataFile("1,2,0.1,0.01", "2,3,0.2,0.02", "3,4,0.3,0.03"), True)
        main.ImportCPT(WriteDataFile("1,5,0.4,0.04", "2,6,0.5,0.05"), True)
        main.mnuOverlay.PerformClick()
        Dim overlay As frmOverlay = main.OverlayWindow
        Assert.True(overlay.Visible)
        Assert.Equal({0, 1}, overlay.lstTestHoles.Items.Cast(Of Integer)())
        Assert.Equal(2, overlay.lstTestHoles.CheckedItems.Count)
        Assert.Equal({"qc", "fs", "u2"}, overlay.cmbPar1.Items.Cast(Of String)())
        Assert.Equal(3, overlay.cmbPar3.Items.Count)

        overlay.cmbPar1.SelectedIndex = 0
        overlay.cmbPar2.SelectedIndex = 2
        ' Unticking the second hole still builds its series, but with Display set to Hide, so the
        ' first chart keeps a series for each hole.
        overlay.lstTestHoles.SetItemChecked(1, False)
        overlay.btnRefresh.PerformClick()
        Dim first As ChartDataSeriesCollection = overlay.FirstChart.ChartGroups(0).ChartData.SeriesList
        Assert.Equal(2, first.Count)
        Assert.Equal(New SeriesDisplayEnum() {SeriesDisplayEnum.Show, SeriesDisplayEnum.Hide}, first.Select(Function(s) s.Display).ToArray())
        Assert.Equal({2.0, 3.0, 4.0}, first(0).Y.Values)
        Assert.Equal({"Hole 1", "Hole 2"}, first.Select(Function(s) s.Label))
        Assert.Equal({Color.Black, Color.Blue}, first.Select(Function(s) s.SymbolStyle.Color))
        ' The second chart shows u2, index 2 of the parameter list. Point 1 of its series 1 is the
        ' second file's second row, so u2 = 0.05.
        Assert.Equal(0.05!, CSng(overlay.SecondChart.ChartGroups(0).ChartData.SeriesList(1).Y.Values(1)))
        Assert.True(overlay.ThirdChart.Visible)
        Assert.True(overlay.ClientRectangle.Contains(overlay.ThirdChart.Bounds) AndAlso Not overlay.ThirdChart.Bounds.IntersectsWith(overlay.btnCancel.Bounds))
        ' The refresh leaves the charts' mutex free for another thread.
        Assert.True(Threading.Tasks.Task.Run(Function()
                                 ' A Mutex belongs to the thread that took it. If the refresh had
                                 ' kept mut1 on the test's thread, this pool thread could not take
                                 ' it and would return False after one second.
                                 If Not mut1.WaitOne(1000) Then Return False
                                 mut1.ReleaseMutex()
                                 Return True
                             End Function).Result)

        Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' OnLinkClicked is protected, so it is called through reflection to raise LinkClicked as a
        ' click on the link would; both holes are ticked again afterwards.
        onLinkClicked.Invoke(overlay.lnkAll, {New LinkLabelLinkClickedEventArgs(overlay.lnkAll.Links(0))})
        Assert.Equal(2, overlay.lstTestHoles.CheckedItems.Count)

        ' Edit data's Delete > Yes > Save drops the second sounding; the overlay then lists and draws the one held.
        Dim steps = Answer(Click("Edit Data", "Delete"), Click("Delete Rigaku Smart Lab data file", "Yes"), Click("Edit Data", "Save"))
        ' Once confirmed, mnuEditData removes the sounding whose table is the current dataset's,
        ' here the second file's, and closes the overlay. The next click therefore builds a new
        ' overlay from the one sounding left.
        main.mnuEditData.PerformClick()
        Assert.Empty(steps)
        main.mnuOverlay.PerformClick()
        main.OverlayWindow.btnRefresh.PerformClick()
        Assert.Equal({0}, main.OverlayWindow.lstTestHoles.Items.Cast(Of Integer)())
        Assert.Single(main.OverlayWindow.FirstChart.ChartGroups(0).ChartData.SeriesList)
    End Sub

    <Fact>
    Public Sub SBTChartAndPlotWindows_HoldAPointForEachRow()
        Dim main As New frmMain
        main.ImportCPT(WriteDataFile("1,2,0.25,0.01", "2,4,0.125,0.02"), True)
        ' Rf = 100 fs / qc gives 100 × 0.25 / 2 = 12.5 and 100 × 0.125 / 4 = 3.125, and qt takes
        ' the qc values 2 and 4.
        Dim expected() As PointF = {New PointF(12.5, 2), New PointF(3.125, 4)}

        main.mnuSBT.PerformClick()
        Assert.Equal(expected, Application.OpenForms.OfType(Of frmSBT1986)().Single().SBTdata)
        ' frmMain creates each plot window once and resets its SBTdata to empty before adding
        ' points. Clicking twice therefore leaves one window of each kind holding two points, not
        ' four.
        For i As Integer = 1 To 2
            main.mnuPlotGrid.PerformClick()
            main.mnuPlotSave.PerformClick()
        Next
        Assert.Equal(expected, Application.OpenForms.OfType(Of PlotGridForm)().Single().SBTdata)
        Assert.Equal(expected, Application.OpenForms.OfType(Of PlotSaveForm)().Single().SBTdata)
    End Sub

    <Fact>
    Public Sub PlotWindowSave_WritesThePictureAndThePointsTable_AndCancelWritesNothing()
        Dim frm As New PlotGridForm With {.SBTdata = {}}
        frm.AddPoint(12.5, 2)
        frm.AddPoint(3.125, 4)
        frm.Show()
        Dim strDoc As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".rtf")

        Dim steps = Answer(Click("Save to Word", "Save", strDoc))
        frm.btnSave.PerformClick()
        Assert.Empty(steps)
        Dim rtf As String = File.ReadAllText(strDoc)
        Assert.Contains("\pict\pngblip", rtf)
        ' SaveToWord writes the picture as the hex of its PNG bytes, which begin with the PNG file
        ' signature.
        Assert.Contains("89504E47", rtf)
        ' The singles are formatted with the current culture, as Convert.ToString does in
        ' SaveToWord, so cell text such as 12.5 matches whatever the decimal separator is.
        Assert.Contains(String.Format("\intbl {0}\cell\pard\intbl {1}\cell\row", 12.5!, 2.0!), rtf)
        Assert.Contains(String.Format("\intbl {0}\cell\pard\intbl {1}\cell\row", 3.125!, 4.0!), rtf)

        ' The file is deleted first, so its absence afterwards shows that the cancelled dialog
        ' wrote nothing.
        File.Delete(strDoc)
        steps = Answer(Click("Save to Word", "Cancel"))
        frm.btnSave.PerformClick()
        Assert.Empty(steps)
        Assert.False(File.Exists(strDoc))
    End Sub

End Class
