Imports System.IO

''' <summary>
''' The main window: its menus import CPT data and open the dialogs and charts on it.
''' </summary>
Public Class frmMain

    ' The report options kept from the last confirmed use of frmReportManager.
    Private strBasic, strAdvanced As String
    Friend OverlayWindow As frmOverlay
    Private PlotGrid As PlotGridForm
    Private PlotSave As PlotSaveForm

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim frm As New frmWelcome
        frm.ShowDialog(Me)
        Select Case frm.intResults
            Case 1 : mnuOpen.PerformClick()
            Case 3 : ImportCPT(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Example.csv"), True)
        End Select
    End Sub

    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        Dim dlgOpen As New OpenFileDialog With {.Title = "Open a CPT data file"}
        If dlgOpen.ShowDialog(Me) = DialogResult.OK Then ImportCPT(dlgOpen.FileName, False)
    End Sub

    ''' <summary>
    ''' Imports a data file through frmImportCPT. Once confirmed and read, it becomes the current dataset
    ''' and a new sounding.
    ''' </summary>
    Friend Sub ImportCPT(strFile As String, SilentMode As Boolean)
        Dim dataset As New stCPT_Dataset
        dataset.Properties.FileName = strFile
        Dim frm As New frmImportCPT
        frm.OpenFile(dataset.Properties, SilentMode)
        If Not frm.blnConfirmed Then Exit Sub
        If dataset.ImportFromFile() Then
            CurrentDataset = dataset
            objSoundData.Add(New clsCPTSoundData(dataset.DataTable))
            ' The open overlay lists the soundings held when it loaded; the next one lists them anew.
            OverlayWindow?.Close()
        Else
            MsgBox(strErrorMSG, MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuEditData_Click(sender As Object, e As EventArgs) Handles mnuEditData.Click
        Dim frm As New frmEditData With {.strFilename = CurrentDataset.Properties.FileName}
        frm.dgArray.DataSource = CurrentDataset.DataTable
        frm.ShowDialog(Me)
        If frm.blnConfirmed Then
            ' The file on disk is kept; the program drops its dataset and sounding.
            objSoundData.RemoveAll(Function(objSD) objSD.Table Is CurrentDataset.DataTable)
            CurrentDataset = New stCPT_Dataset
            OverlayWindow?.Close()
        End If
    End Sub

    ''' <summary>
    ''' The program's overlay window; a new one where none is open.
    ''' </summary>
    Friend Function getOverlay() As frmOverlay
        If OverlayWindow Is Nothing OrElse OverlayWindow.IsDisposed Then OverlayWindow = New frmOverlay
        Return OverlayWindow
    End Function

    Private Sub mnuOverlay_Click(sender As Object, e As EventArgs) Handles mnuOverlay.Click
        getOverlay().Show()
    End Sub

    ''' <summary>
    ''' Hands each row of the current dataset to AddPoint as Rf = 100 fs / qc (the friction ratio, in %)
    ''' and qt = qc.
    ''' </summary>
    Private Sub AddSBTpoints(AddPoint As Action(Of Single, Single))
        If CurrentDataset.DataTable Is Nothing Then Exit Sub
        For Each row As DataRow In CurrentDataset.DataTable.Rows
            AddPoint(100 * row("fs") / row("qc"), row("qc"))
        Next
    End Sub

    Private Sub mnuSBT_Click(sender As Object, e As EventArgs) Handles mnuSBT.Click
        Dim frm As New frmSBT1986 With {.SBTdata = {}}
        AddSBTpoints(AddressOf frm.AddPoint)
        frm.Show()
    End Sub

    Private Sub mnuPlotGrid_Click(sender As Object, e As EventArgs) Handles mnuPlotGrid.Click
        If PlotGrid Is Nothing Then PlotGrid = New PlotGridForm
        PlotGrid.SBTdata = {}
        AddSBTpoints(AddressOf PlotGrid.AddPoint)
        PlotGrid.Show()
    End Sub

    Private Sub mnuPlotSave_Click(sender As Object, e As EventArgs) Handles mnuPlotSave.Click
        If PlotSave Is Nothing Then PlotSave = New PlotSaveForm
        PlotSave.SBTdata = {}
        AddSBTpoints(AddressOf PlotSave.AddPoint)
        PlotSave.Show()
    End Sub

    Private Sub mnuReportOptions_Click(sender As Object, e As EventArgs) Handles mnuReportOptions.Click
        Dim frm As New frmReportManager With {.strBasic = strBasic, .strAdvanced = strAdvanced}
        ' Under Mono a dialog that ends by hiding itself leaves the program's other windows disabled;
        ' one that ends through its DialogResult does not.
        AddHandler frm.VisibleChanged, Sub() If Not frm.Visible Then frm.DialogResult = DialogResult.OK
        frm.ShowDialog(Me)
        If Not frm.blnConfirmed Then Exit Sub
        strBasic = frm.strBasic
        strAdvanced = frm.strAdvanced

        Dim overlay As frmOverlay = getOverlay()
        Dim frmReport As New frmPreview With {.ReportTitle = Path.GetFileName(CurrentDataset.Properties.FileName),
            .intGraphsInPage = Math.Max(Val(frm.txtCharts_Page.Text), 1),
            .Graphs = (From ch In {overlay.FirstChart, overlay.SecondChart, overlay.ThirdChart} Select getPicture(ch)).ToList()}
        frmReport.Show()
    End Sub

End Class
