<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverlay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOverlay))
        Me.FirstChart = New C1.Win.C1Chart.C1Chart()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SecondChart = New C1.Win.C1Chart.C1Chart()
        Me.cmbPar1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ThirdChart = New C1.Win.C1Chart.C1Chart()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbPar2 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbPar3 = New System.Windows.Forms.ComboBox()
        Me.lstTestHoles = New System.Windows.Forms.CheckedListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.lnkAll = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.FirstChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirstChart
        '
        Me.FirstChart.Location = New System.Drawing.Point(602, 19)
        Me.FirstChart.Name = "FirstChart"
        Me.FirstChart.PropBag = "<?xml version=""1.0""?><Chart><Area Name=""ChartArea1"" AlignMargins=""False"" UnitX=" & _
    """Point"" UnitY=""Point"" WidthInPoints=""0"" HeightInPoints=""0""></Area><ChartGroups" & _
    "><Group Name=""Group0""><ChartData><Y0>0.4</Y0></ChartData></Group></ChartGroups>" & _
    "</Chart>"
        Me.FirstChart.Size = New System.Drawing.Size(416, 247)
        Me.FirstChart.TabIndex = 13
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(954, 517)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 25)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Exit"
        '
        'SecondChart
        '
        Me.SecondChart.Location = New System.Drawing.Point(602, 272)
        Me.SecondChart.Name = "SecondChart"
        Me.SecondChart.PropBag = resources.GetString("ch2.PropBag")
        Me.SecondChart.Size = New System.Drawing.Size(416, 234)
        Me.SecondChart.TabIndex = 16
        '
        'cmbPar1
        '
        Me.cmbPar1.FormattingEnabled = True
        Me.cmbPar1.Location = New System.Drawing.Point(268, 224)
        Me.cmbPar1.Name = "cmbPar1"
        Me.cmbPar1.Size = New System.Drawing.Size(141, 21)
        Me.cmbPar1.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(268, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "X axis Parameter/Depth/TVD:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(268, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Depth/TVD Parameter"
        '
        'ThirdChart
        '
        Me.ThirdChart.Location = New System.Drawing.Point(602, 548)
        Me.ThirdChart.Name = "ThirdChart"
        Me.ThirdChart.PropBag = resources.GetString("ch3.PropBag")
        Me.ThirdChart.Size = New System.Drawing.Size(416, 234)
        Me.ThirdChart.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(268, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Y Axis 2:"
        '
        'cmbPar2
        '
        Me.cmbPar2.FormattingEnabled = True
        Me.cmbPar2.Location = New System.Drawing.Point(268, 96)
        Me.cmbPar2.Name = "cmbPar2"
        Me.cmbPar2.Size = New System.Drawing.Size(141, 21)
        Me.cmbPar2.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Y Axis 3:"
        '
        'cmbPar3
        '
        Me.cmbPar3.FormattingEnabled = True
        Me.cmbPar3.Location = New System.Drawing.Point(268, 137)
        Me.cmbPar3.Name = "cmbPar3"
        Me.cmbPar3.Size = New System.Drawing.Size(141, 21)
        Me.cmbPar3.TabIndex = 25
        '
        'lstTestHoles
        '
        Me.lstTestHoles.CheckOnClick = True
        Me.lstTestHoles.FormattingEnabled = True
        Me.lstTestHoles.Location = New System.Drawing.Point(0, 19)
        Me.lstTestHoles.Name = "lstTestHoles"
        Me.lstTestHoles.Size = New System.Drawing.Size(262, 529)
        Me.lstTestHoles.TabIndex = 26
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(865, 517)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 25)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Export to Excel"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(415, 218)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(178, 25)
        Me.btnRefresh.TabIndex = 29
        Me.btnRefresh.Text = "Refresh Chart"
        '
        'lnkAll
        '
        Me.lnkAll.AutoSize = True
        Me.lnkAll.Location = New System.Drawing.Point(268, 171)
        Me.lnkAll.Name = "lnkAll"
        Me.lnkAll.Size = New System.Drawing.Size(48, 13)
        Me.lnkAll.TabIndex = 30
        Me.lnkAll.TabStop = True
        Me.lnkAll.Text = "Select All"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Test Number:"
        '
        'frmOverlay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1027, 790)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lnkAll)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lstTestHoles)
        Me.Controls.Add(Me.cmbPar3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbPar2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbPar1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.ThirdChart)
        Me.Controls.Add(Me.SecondChart)
        Me.Controls.Add(Me.FirstChart)
        Me.Name = "frmOverlay"
        Me.Text = "Overlay Parameters"
        CType(Me.FirstChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FirstChart As C1.Win.C1Chart.C1Chart
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents SecondChart As C1.Win.C1Chart.C1Chart
    Friend WithEvents cmbPar1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ThirdChart As C1.Win.C1Chart.C1Chart
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbPar2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbPar3 As System.Windows.Forms.ComboBox
    Friend WithEvents lstTestHoles As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lnkAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As Label
End Class
