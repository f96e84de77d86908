<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCharts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOverlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSBT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlotGrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlotSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuData, Me.mnuCharts, Me.mnuReport})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Text = "&Open..."
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'mnuData
        '
        Me.mnuData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditData})
        Me.mnuData.Name = "mnuData"
        Me.mnuData.Text = "&Data"
        '
        'mnuEditData
        '
        Me.mnuEditData.Name = "mnuEditData"
        Me.mnuEditData.Text = "&Edit data..."
        '
        'mnuCharts
        '
        Me.mnuCharts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOverlay, Me.mnuSBT, Me.mnuPlotGrid, Me.mnuPlotSave})
        Me.mnuCharts.Name = "mnuCharts"
        Me.mnuCharts.Text = "&Charts"
        '
        'mnuOverlay
        '
        Me.mnuOverlay.Name = "mnuOverlay"
        Me.mnuOverlay.Text = "&Overlay..."
        '
        'mnuSBT
        '
        Me.mnuSBT.Name = "mnuSBT"
        Me.mnuSBT.Text = "&SBT chart..."
        '
        'mnuPlotGrid
        '
        Me.mnuPlotGrid.Name = "mnuPlotGrid"
        Me.mnuPlotGrid.Text = "Plot &grid..."
        '
        'mnuPlotSave
        '
        Me.mnuPlotSave.Name = "mnuPlotSave"
        Me.mnuPlotSave.Text = "Plot s&ave..."
        '
        'mnuReport
        '
        Me.mnuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportOptions})
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Text = "&Report"
        '
        'mnuReportOptions
        '
        Me.mnuReportOptions.Name = "mnuReportOptions"
        Me.mnuReportOptions.Text = "Report &options..."
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "CPT data"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCharts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOverlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSBT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPlotGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPlotSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReportOptions As System.Windows.Forms.ToolStripMenuItem
End Class
