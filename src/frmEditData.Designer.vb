<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditData))
		Me.dgArray = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.btnExcel = New System.Windows.Forms.ToolStripButton()
		Me.btnDelete = New System.Windows.Forms.ToolStripButton()
		Me.btnPrint = New System.Windows.Forms.ToolStripButton()
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ch1 = New C1.Win.C1Chart.C1Chart()
		Me.ch2 = New C1.Win.C1Chart.C1Chart()
		Me.btnRefresh = New System.Windows.Forms.ToolStripButton()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lblSource = New System.Windows.Forms.Label()
		CType(Me.dgArray, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ToolStrip1.SuspendLayout()
		CType(Me.ch1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ch2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'dgArray
		'
		Me.dgArray.AllowEditing = False
		Me.dgArray.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgArray.ColumnInfo = resources.GetString("dgArray.ColumnInfo")
		Me.dgArray.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dgArray.Location = New System.Drawing.Point(-2, 34)
		Me.dgArray.Name = "dgArray"
		Me.dgArray.Rows.DefaultSize = 16
		Me.dgArray.SelectionModeFixed = C1.Win.C1FlexGrid.SelectionModeEnum.RowOnly
		Me.dgArray.Size = New System.Drawing.Size(835, 207)
		Me.dgArray.StyleInfo = resources.GetString("dgArray.StyleInfo")
		Me.dgArray.TabIndex = 402
		'
		'btnSave
		'
		Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.btnSave.Location = New System.Drawing.Point(1, 662)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(75, 24)
		Me.btnSave.TabIndex = 403
		Me.btnSave.Text = "Save"
		Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnSave.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(79, 662)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(71, 24)
		Me.btnCancel.TabIndex = 404
		Me.btnCancel.Text = "Close"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCancel.UseVisualStyleBackColor = True
		Me.btnCancel.Visible = False
		'
		'btnExcel
		'
		Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
		Me.btnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnExcel.Name = "btnExcel"
		Me.btnExcel.Size = New System.Drawing.Size(51, 22)
		Me.btnExcel.Text = "&Excel"
		'
		'btnDelete
		'
		Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
		Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Size = New System.Drawing.Size(63, 22)
		Me.btnDelete.Text = "Delete"
		'
		'btnPrint
		'
		Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
		Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(53, 22)
		Me.btnPrint.Text = "Print"
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnExcel, Me.ToolStripSeparator1, Me.btnDelete, Me.btnPrint, Me.btnRefresh})
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.Size = New System.Drawing.Size(835, 25)
		Me.ToolStrip1.TabIndex = 405
		Me.ToolStrip1.Text = "ToolStrip1"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'ch1
		'
		Me.ch1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ch1.ButtonMask = CType((((C1.Win.C1Chart.ButtonMaskEnum.Size Or C1.Win.C1Chart.ButtonMaskEnum.AxesType) _
					Or C1.Win.C1Chart.ButtonMaskEnum.ChartType) _
					Or C1.Win.C1Chart.ButtonMaskEnum.SelectSeries), C1.Win.C1Chart.ButtonMaskEnum)
		Me.ch1.Location = New System.Drawing.Point(1, 246)
		Me.ch1.Name = "ch1"
		Me.ch1.PropBag = resources.GetString("ch1.PropBag")
		Me.ch1.Size = New System.Drawing.Size(410, 214)
		Me.ch1.TabIndex = 406
		'
		'ch2
		'
		Me.ch2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ch2.Location = New System.Drawing.Point(417, 246)
		Me.ch2.Name = "ch2"
		Me.ch2.PropBag = resources.GetString("ch2.PropBag")
		Me.ch2.Size = New System.Drawing.Size(416, 210)
		Me.ch2.TabIndex = 407
		'
		'btnRefresh
		'
		Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
		Me.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnRefresh.Name = "btnRefresh"
		Me.btnRefresh.Size = New System.Drawing.Size(65, 22)
		Me.btnRefresh.Text = "Refresh"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
		Me.Label1.Location = New System.Drawing.Point(2, 243)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(832, 3)
		Me.Label1.TabIndex = 439
		'
		'lblSource
		'
		Me.lblSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblSource.AutoSize = True
		Me.lblSource.BackColor = System.Drawing.Color.Transparent
		Me.lblSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSource.Location = New System.Drawing.Point(660, 456)
		Me.lblSource.Name = "lblSource"
		Me.lblSource.Size = New System.Drawing.Size(127, 13)
		Me.lblSource.TabIndex = 442
		Me.lblSource.Text = "Status: Import Present Data"
		'
		'frmEditData
		'
		Me.ClientSize = New System.Drawing.Size(834, 459)
		Me.Controls.Add(Me.lblSource)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.ch2)
		Me.Controls.Add(Me.ch1)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.dgArray)
		Me.MaximumSize = New System.Drawing.Size(850, 750)
		Me.MinimumSize = New System.Drawing.Size(800, 400)
		Me.Name = "frmEditData"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Edit Data"
		CType(Me.dgArray, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		CType(Me.ch1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ch2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents dgArray As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ch1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents ch2 As C1.Win.C1Chart.C1Chart
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lblSource As System.Windows.Forms.Label
End Class
