<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPreview
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreview))
		Me.prev1 = New System.Windows.Forms.PrintPreviewControl()
		Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
		Me.tlbPrint = New System.Windows.Forms.ToolStrip()
		Me.btnPrev = New System.Windows.Forms.ToolStripButton()
		Me.btnNext = New System.Windows.Forms.ToolStripButton()
		Me.btnZoom = New System.Windows.Forms.ToolStripSplitButton()
		Me.Zoom50MenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Zoom100MenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Zoom200MenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnPrint = New System.Windows.Forms.ToolStripButton()
		Me.lblPage = New System.Windows.Forms.ToolStripLabel()
		Me.btnExit = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.PageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.PagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.PagesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.Zoom400MenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.btnPageSettings = New System.Windows.Forms.ToolStripButton()
		Me.PageSetupDialog = New System.Windows.Forms.PageSetupDialog()
		Me.btnMakePDF = New System.Windows.Forms.ToolStripButton()
		Me.prnPrintDialog = New System.Windows.Forms.PrintDialog()
		Me.lblShortcuts = New System.Windows.Forms.ToolStripLabel()
		Me.tlbPrint.SuspendLayout()
		Me.SuspendLayout()
		'
		'prev1
		'
		Me.prev1.AutoZoom = False
		Me.prev1.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.prev1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.prev1.Document = Me.PrintDoc
		Me.prev1.Location = New System.Drawing.Point(0, 25)
		Me.prev1.Name = "prev1"
		Me.prev1.UseAntiAlias = True
		Me.prev1.Zoom = 1.1R
		'
		'PrintDoc
		'
		'
		'tlbPrint
		'
		Me.tlbPrint.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.tlbPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPrev, Me.btnNext, Me.btnZoom, Me.btnPrint, Me.lblPage, Me.btnExit, Me.btnPageSettings, Me.btnMakePDF, Me.lblShortcuts})
		Me.tlbPrint.Location = New System.Drawing.Point(0, 0)
		Me.tlbPrint.Name = "tlbPrint"
		Me.tlbPrint.Size = New System.Drawing.Size(1343, 25)
		Me.tlbPrint.TabIndex = 0
		'
		'btnPrev
		'
		Me.btnPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
		Me.btnPrev.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnPrev.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnPrev.Name = "btnPrev"
		Me.btnPrev.Size = New System.Drawing.Size(23, 22)
		Me.btnPrev.Text = "Prev"
		'
		'btnNext
		'
		Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
		Me.btnNext.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnNext.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnNext.Name = "btnNext"
		Me.btnNext.Size = New System.Drawing.Size(39, 22)
		Me.btnNext.Text = "Next"
		'
		'btnZoom
		'
		Me.btnZoom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Zoom50MenuItem, Me.Zoom100MenuItem, Me.Zoom200MenuItem, Me.ToolStripSeparator1})
		Me.btnZoom.Image = CType(resources.GetObject("btnZoom.Image"), System.Drawing.Image)
		Me.btnZoom.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnZoom.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnZoom.Name = "btnZoom"
		Me.btnZoom.Size = New System.Drawing.Size(53, 22)
		Me.btnZoom.Text = "Zoom"
		'
		'Zoom50MenuItem
		'
		Me.Zoom50MenuItem.Name = "Zoom50MenuItem"
		Me.Zoom50MenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
		Me.Zoom50MenuItem.Size = New System.Drawing.Size(122, 22)
		Me.Zoom50MenuItem.Text = "50%"
		'
		'Zoom100MenuItem
		'
		Me.Zoom100MenuItem.Name = "Zoom100MenuItem"
		Me.Zoom100MenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
		Me.Zoom100MenuItem.Size = New System.Drawing.Size(122, 22)
		Me.Zoom100MenuItem.Text = "100%"
		'
		'Zoom200MenuItem
		'
		Me.Zoom200MenuItem.Name = "Zoom200MenuItem"
		Me.Zoom200MenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
		Me.Zoom200MenuItem.Size = New System.Drawing.Size(122, 22)
		Me.Zoom200MenuItem.Text = "200%"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(119, 6)
		'
		'btnPrint
		'
		Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
		Me.btnPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(48, 22)
		Me.btnPrint.Text = "Print"
		'
		'lblPage
		'
		Me.lblPage.Name = "lblPage"
		Me.lblPage.Size = New System.Drawing.Size(78, 22)
		Me.lblPage.Text = "Page 1 of 1"
		'
		'btnExit
		'
		Me.btnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
		Me.btnExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnExit.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnExit.Name = "btnExit"
		Me.btnExit.Size = New System.Drawing.Size(35, 22)
		Me.btnExit.Text = "Exit"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(6, 6)
		'
		'ZoomInToolStripMenuItem
		'
		Me.ZoomInToolStripMenuItem.Name = "ZoomInToolStripMenuItem"
		Me.ZoomInToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		'
		'ZoomOutToolStripMenuItem
		'
		Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
		Me.ZoomOutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 6)
		'
		'PageToolStripMenuItem
		'
		Me.PageToolStripMenuItem.Name = "PageToolStripMenuItem"
		Me.PageToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		'
		'PagesToolStripMenuItem
		'
		Me.PagesToolStripMenuItem.Name = "PagesToolStripMenuItem"
		Me.PagesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		'
		'PagesToolStripMenuItem1
		'
		Me.PagesToolStripMenuItem1.Name = "PagesToolStripMenuItem1"
		Me.PagesToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
		'
		'Zoom400MenuItem
		'
		Me.Zoom400MenuItem.Name = "Zoom400MenuItem"
		Me.Zoom400MenuItem.Size = New System.Drawing.Size(180, 22)
		'
		'btnPageSettings
		'
		Me.btnPageSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
		Me.btnPageSettings.Image = CType(resources.GetObject("btnPageSettings.Image"), System.Drawing.Image)
		Me.btnPageSettings.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnPageSettings.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnPageSettings.Name = "btnPageSettings"
		Me.btnPageSettings.Size = New System.Drawing.Size(100, 22)
		Me.btnPageSettings.Text = "Page Settings"
		'
		'PageSetupDialog
		'
		'
		'btnMakePDF
		'
		Me.btnMakePDF.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.btnMakePDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnMakePDF.Image = CType(resources.GetObject("btnMakePDF.Image"), System.Drawing.Image)
		Me.btnMakePDF.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.btnMakePDF.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnMakePDF.Name = "btnMakePDF"
		Me.btnMakePDF.Size = New System.Drawing.Size(85, 22)
		Me.btnMakePDF.Text = "Make pdf"
		'
		'prnPrintDialog
		'
		Me.prnPrintDialog.UseEXDialog = True
		'
		'lblShortcuts
		'
		Me.lblShortcuts.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.lblShortcuts.Name = "lblShortcuts"
		Me.lblShortcuts.Size = New System.Drawing.Size(66, 22)
		Me.lblShortcuts.Text = "Shortcuts"
		'
		'frmPreview
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1343, 771)
		Me.Controls.Add(Me.prev1)
		Me.Controls.Add(Me.tlbPrint)
		Me.Name = "frmPreview"
		Me.Text = "Print preview"
		Me.tlbPrint.ResumeLayout(False)
		Me.tlbPrint.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents prev1 As PrintPreviewControl
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents tlbPrint As System.Windows.Forms.ToolStrip
    Friend WithEvents btnPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnZoom As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents Zoom50MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom100MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom200MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblPage As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ZoomInToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ZoomOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents PageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PagesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PagesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Zoom400MenuItem As ToolStripMenuItem
    Friend WithEvents btnPageSettings As ToolStripButton
    Friend WithEvents PageSetupDialog As System.Windows.Forms.PageSetupDialog
    Friend WithEvents btnMakePDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents prnPrintDialog As PrintDialog
    Friend WithEvents lblShortcuts As ToolStripLabel
End Class
