<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportCPT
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
        Me.components = New System.ComponentModel.Container()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbOutput_u2 = New System.Windows.Forms.ComboBox()
        Me.cmbInput_u2 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbOutput_fs = New System.Windows.Forms.ComboBox()
        Me.cmbInput_fs = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbOutput_qc = New System.Windows.Forms.ComboBox()
        Me.cmbOutput_Length = New System.Windows.Forms.ComboBox()
        Me.cmbInput_qc = New System.Windows.Forms.ComboBox()
        Me.cmbInput_Length = New System.Windows.Forms.ComboBox()
        Me.lblCPTintput = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lbloutCPT = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.cmbDelimeter = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtHeaderLines = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me._txt_u2 = New System.Windows.Forms.TextBox()
        Me._txt_fs = New System.Windows.Forms.TextBox()
        Me._txt_qc = New System.Windows.Forms.TextBox()
        Me._txt_z = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkZeroReading = New System.Windows.Forms.CheckBox()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.tabPreview = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tabPrev = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dgDataPreview = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.lnkChangeFile = New System.Windows.Forms.LinkLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.lblFilePath = New C1.Win.C1Ribbon.RibbonLabel()
        Me.lnkExcel = New System.Windows.Forms.LinkLabel()
        Me.chkDefault = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUnits = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tabPreview.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tabPrev.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgDataPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(179, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 13)
        Me.Label24.TabIndex = 122
        Me.Label24.Text = "Unites"
        '
        'cmbOutput_u2
        '
        Me.cmbOutput_u2.FormattingEnabled = True
        Me.cmbOutput_u2.Items.AddRange(New Object() {"Kpa", "Kg/m2", "Ton/ft2"})
        Me.cmbOutput_u2.Location = New System.Drawing.Point(184, 82)
        Me.cmbOutput_u2.Name = "cmbOutput_u2"
        Me.cmbOutput_u2.Size = New System.Drawing.Size(72, 21)
        Me.cmbOutput_u2.TabIndex = 121
        Me.cmbOutput_u2.Text = "Kpa"
        '
        'cmbInput_u2
        '
        Me.cmbInput_u2.FormattingEnabled = True
        Me.cmbInput_u2.Items.AddRange(New Object() {"Kpa", "Kg/m2", "Ton/ft2"})
        Me.cmbInput_u2.Location = New System.Drawing.Point(183, 57)
        Me.cmbInput_u2.Name = "cmbInput_u2"
        Me.cmbInput_u2.Size = New System.Drawing.Size(72, 21)
        Me.cmbInput_u2.TabIndex = 120
        Me.cmbInput_u2.Text = "psi"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 85)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 13)
        Me.Label23.TabIndex = 119
        Me.Label23.Text = "Corrected Qural"
        '
        'cmbOutput_fs
        '
        Me.cmbOutput_fs.FormattingEnabled = True
        Me.cmbOutput_fs.Items.AddRange(New Object() {"Kpa", "Kg/m2", "Ton/ft2"})
        Me.cmbOutput_fs.Location = New System.Drawing.Point(184, 136)
        Me.cmbOutput_fs.Name = "cmbOutput_fs"
        Me.cmbOutput_fs.Size = New System.Drawing.Size(72, 21)
        Me.cmbOutput_fs.TabIndex = 118
        Me.cmbOutput_fs.Text = "Kpa"
        '
        'cmbInput_fs
        '
        Me.cmbInput_fs.FormattingEnabled = True
        Me.cmbInput_fs.Items.AddRange(New Object() {"Kpa", "Kg/m2", "Ton/ft2"})
        Me.cmbInput_fs.Location = New System.Drawing.Point(183, 111)
        Me.cmbInput_fs.Name = "cmbInput_fs"
        Me.cmbInput_fs.Size = New System.Drawing.Size(72, 21)
        Me.cmbInput_fs.TabIndex = 117
        Me.cmbInput_fs.Text = "psi"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 140)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 13)
        Me.Label22.TabIndex = 116
        Me.Label22.Text = "Fsleeve"
        '
        'cmbOutput_qc
        '
        Me.cmbOutput_qc.FormattingEnabled = True
        Me.cmbOutput_qc.Items.AddRange(New Object() {"Kpa", "Kg/m2", "Ton/ft2"})
        Me.cmbOutput_qc.Location = New System.Drawing.Point(183, 32)
        Me.cmbOutput_qc.Name = "cmbOutput_qc"
        Me.cmbOutput_qc.Size = New System.Drawing.Size(72, 21)
        Me.cmbOutput_qc.TabIndex = 115
        Me.cmbOutput_qc.Text = "Kpa"
        '
        'cmbOutput_Length
        '
        Me.cmbOutput_Length.FormattingEnabled = True
        Me.cmbOutput_Length.Items.AddRange(New Object() {"m"})
        Me.cmbOutput_Length.Location = New System.Drawing.Point(183, 7)
        Me.cmbOutput_Length.Name = "cmbOutput_Length"
        Me.cmbOutput_Length.Size = New System.Drawing.Size(72, 21)
        Me.cmbOutput_Length.TabIndex = 114
        Me.cmbOutput_Length.Text = "m"
        '
        'cmbInput_qc
        '
        Me.cmbInput_qc.FormattingEnabled = True
        Me.cmbInput_qc.Items.AddRange(New Object() {"Kpa", "Kg/m2", "Ton/ft2"})
        Me.cmbInput_qc.Location = New System.Drawing.Point(183, 186)
        Me.cmbInput_qc.Name = "cmbInput_qc"
        Me.cmbInput_qc.Size = New System.Drawing.Size(72, 21)
        Me.cmbInput_qc.TabIndex = 113
        Me.cmbInput_qc.Text = "psi"
        '
        'cmbInput_Length
        '
        Me.cmbInput_Length.FormattingEnabled = True
        Me.cmbInput_Length.Items.AddRange(New Object() {"m", "ft"})
        Me.cmbInput_Length.Location = New System.Drawing.Point(183, 161)
        Me.cmbInput_Length.Name = "cmbInput_Length"
        Me.cmbInput_Length.Size = New System.Drawing.Size(72, 21)
        Me.cmbInput_Length.TabIndex = 112
        Me.cmbInput_Length.Text = "ft"
        '
        'lblCPTintput
        '
        Me.lblCPTintput.AutoSize = True
        Me.lblCPTintput.Location = New System.Drawing.Point(93, 10)
        Me.lblCPTintput.Name = "lblCPTintput"
        Me.lblCPTintput.Size = New System.Drawing.Size(55, 13)
        Me.lblCPTintput.TabIndex = 109
        Me.lblCPTintput.Text = "Input File"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 114)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 107
        Me.Label21.Text = "Qconic"
        '
        'lbloutCPT
        '
        Me.lbloutCPT.AutoSize = True
        Me.lbloutCPT.Location = New System.Drawing.Point(226, 7)
        Me.lbloutCPT.Name = "lbloutCPT"
        Me.lbloutCPT.Size = New System.Drawing.Size(59, 13)
        Me.lbloutCPT.TabIndex = 106
        Me.lbloutCPT.Text = "JaldetiaOutput"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(20, 43)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(218, 20)
        Me.txtFile.TabIndex = 60
        '
        'cmbDelimeter
        '
        Me.cmbDelimeter.FormattingEnabled = True
        Me.cmbDelimeter.Items.AddRange(New Object() {"Comma", "Tab", "Space", "Semicolon"})
        Me.cmbDelimeter.Location = New System.Drawing.Point(19, 87)
        Me.cmbDelimeter.Name = "cmbDelimeter"
        Me.cmbDelimeter.Size = New System.Drawing.Size(152, 21)
        Me.cmbDelimeter.TabIndex = 82
        Me.cmbDelimeter.Text = "Comma"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "Delimiter"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "Header"
        '
        'txtHeaderLines
        '
        Me.txtHeaderLines.Location = New System.Drawing.Point(184, 87)
        Me.txtHeaderLines.Name = "txtHeaderLines"
        Me.txtHeaderLines.Size = New System.Drawing.Size(70, 20)
        Me.txtHeaderLines.TabIndex = 86
        Me.txtHeaderLines.Text = "0"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(366, 386)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 23)
        Me.btnSave.TabIndex = 118
        Me.btnSave.Text = "&Submit"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(458, 386)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 23)
        Me.btnCancel.TabIndex = 119
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        '_txt_u2
        '
        Me._txt_u2.Location = New System.Drawing.Point(4, 0)
        Me._txt_u2.Name = "_txt_u2"
        Me._txt_u2.Size = New System.Drawing.Size(100, 20)
        Me._txt_u2.TabIndex = 123
        '
        '_txt_fs
        '
        Me._txt_fs.Location = New System.Drawing.Point(3, 0)
        Me._txt_fs.Name = "_txt_fs"
        Me._txt_fs.Size = New System.Drawing.Size(100, 20)
        Me._txt_fs.TabIndex = 129
        '
        '_txt_qc
        '
        Me._txt_qc.Location = New System.Drawing.Point(3, 0)
        Me._txt_qc.Name = "_txt_qc"
        Me._txt_qc.Size = New System.Drawing.Size(100, 20)
        Me._txt_qc.TabIndex = 130
        '
        '_txt_z
        '
        Me._txt_z.Location = New System.Drawing.Point(1, 0)
        Me._txt_z.Name = "_txt_z"
        Me._txt_z.Size = New System.Drawing.Size(100, 20)
        Me._txt_z.TabIndex = 131
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 13)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Insert Symbols"
        '
        'chkZeroReading
        '
        Me.chkZeroReading.AutoSize = True
        Me.chkZeroReading.Location = New System.Drawing.Point(17, 112)
        Me.chkZeroReading.Name = "chkZeroReading"
        Me.chkZeroReading.Size = New System.Drawing.Size(128, 17)
        Me.chkZeroReading.TabIndex = 135
        Me.chkZeroReading.Text = "Zero reading for Qural"
        Me.chkZeroReading.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        '
        'tabPreview
        '
        Me.tabPreview.Controls.Add(Me.TabPage2)
        Me.tabPreview.Location = New System.Drawing.Point(366, 17)
        Me.tabPreview.Name = "tabPreview"
        Me.tabPreview.SelectedIndex = 0
        Me.tabPreview.Size = New System.Drawing.Size(876, 224)
        Me.tabPreview.TabIndex = 137
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tabPrev)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(868, 198)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Parse"
        '
        'tabPrev
        '
        Me.tabPrev.Controls.Add(Me.TabPage4)
        Me.tabPrev.Location = New System.Drawing.Point(2, 2)
        Me.tabPrev.Name = "tabPrev"
        Me.tabPrev.SelectedIndex = 0
        Me.tabPrev.Size = New System.Drawing.Size(864, 191)
        Me.tabPrev.TabIndex = 108
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgDataPreview)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(856, 165)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Preview"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgDataPreview
        '
        Me.dgDataPreview.ColumnInfo = "10,1,0,0,0,90,Columns:"
        Me.dgDataPreview.Location = New System.Drawing.Point(-2, 3)
        Me.dgDataPreview.Name = "dgDataPreview"
        Me.dgDataPreview.Rows.DefaultSize = 19
        Me.dgDataPreview.Size = New System.Drawing.Size(857, 170)
        Me.dgDataPreview.TabIndex = 9
        '
        'lnkChangeFile
        '
        Me.lnkChangeFile.AutoSize = True
        Me.lnkChangeFile.Location = New System.Drawing.Point(141, 16)
        Me.lnkChangeFile.Name = "lnkChangeFile"
        Me.lnkChangeFile.Size = New System.Drawing.Size(42, 13)
        Me.lnkChangeFile.TabIndex = 138
        Me.lnkChangeFile.TabStop = True
        Me.lnkChangeFile.Text = "Change"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(664, 240)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(576, 134)
        Me.TabControl1.TabIndex = 139
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.C1StatusBar1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(568, 108)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Outlet"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1StatusBar1.ForeColor = System.Drawing.SystemColors.Control
        Me.C1StatusBar1.ItemLinks.Add(Me.lblFilePath)
        Me.C1StatusBar1.Location = New System.Drawing.Point(3, 60)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.ShowSizeGrip = False
        Me.C1StatusBar1.Size = New System.Drawing.Size(562, 24)
        Me.C1StatusBar1.TabIndex = 104
        '
        'lblFilePath
        '
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Text = "Interactive mode"
        Me.lblFilePath.Width = 200
        '
        'lnkExcel
        '
        Me.lnkExcel.AutoSize = True
        Me.lnkExcel.Location = New System.Drawing.Point(379, 244)
        Me.lnkExcel.Name = "lnkExcel"
        Me.lnkExcel.Size = New System.Drawing.Size(0, 13)
        Me.lnkExcel.TabIndex = 140
        Me.lnkExcel.Visible = False
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.Location = New System.Drawing.Point(15, 15)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(58, 17)
        Me.chkDefault.TabIndex = 141
        Me.chkDefault.Text = "Default"
        Me.chkDefault.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtFile)
        Me.GroupBox1.Controls.Add(Me.cmbDelimeter)
        Me.GroupBox1.Controls.Add(Me.chkZeroReading)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtHeaderLines)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 215)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 134)
        Me.GroupBox1.TabIndex = 142
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Input"
        '
        'btnUnits
        '
        Me.btnUnits.Location = New System.Drawing.Point(320, 213)
        Me.btnUnits.Name = "btnUnits"
        Me.btnUnits.Size = New System.Drawing.Size(22, 23)
        Me.btnUnits.TabIndex = 125
        Me.btnUnits.Text = "+"
        Me.btnUnits.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(272, 247)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 23)
        Me.Button1.TabIndex = 126
        Me.Button1.Text = "Plot DataTable"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmImportCPT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1257, 421)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lnkExcel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnUnits)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lnkChangeFile)
        Me.Controls.Add(Me.tabPreview)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblCPTintput)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmbOutput_u2)
        Me.Controls.Add(Me.cmbInput_u2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmbOutput_fs)
        Me.Controls.Add(Me.cmbInput_fs)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cmbOutput_qc)
        Me.Controls.Add(Me.cmbOutput_Length)
        Me.Controls.Add(Me.cmbInput_qc)
        Me.Controls.Add(Me.cmbInput_Length)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lbloutCPT)
        Me.Controls.Add(Me.Label10)
        Me.Name = "frmImportCPT"
        Me.Text = "Open a file"
        Me.tabPreview.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tabPrev.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dgDataPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbOutput_u2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInput_u2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbOutput_fs As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInput_fs As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbOutput_qc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOutput_Length As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInput_qc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInput_Length As System.Windows.Forms.ComboBox
    Friend WithEvents lblCPTintput As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbloutCPT As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents cmbDelimeter As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtHeaderLines As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents _txt_u2 As System.Windows.Forms.TextBox
    Friend WithEvents _txt_fs As System.Windows.Forms.TextBox
    Friend WithEvents _txt_qc As System.Windows.Forms.TextBox
    Friend WithEvents _txt_z As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkZeroReading As System.Windows.Forms.CheckBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabPreview As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents tabPrev As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents dgDataPreview As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lnkChangeFile As System.Windows.Forms.LinkLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents lblFilePath As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents lnkExcel As System.Windows.Forms.LinkLabel
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnUnits As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
