<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlotGridForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlotGridForm))
        Me.dgData = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.picGraph = New System.Windows.Forms.PictureBox()
        Me.lblScale = New System.Windows.Forms.Label()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgData
        '
        Me.dgData.ColumnInfo = "10,1,0,0,0,95,Columns:"
        Me.dgData.Location = New System.Drawing.Point(133, 42)
        Me.dgData.Name = "dgData"
        Me.dgData.Rows.DefaultSize = 19
        Me.dgData.Size = New System.Drawing.Size(880, 458)
        Me.dgData.StyleInfo = resources.GetString("dgData.StyleInfo")
        Me.dgData.TabIndex = 25
        '
        'picGraph
        '
        Me.picGraph.BackColor = System.Drawing.Color.Transparent
        Me.picGraph.Location = New System.Drawing.Point(288, 97)
        Me.picGraph.Name = "picGraph"
        Me.picGraph.Size = New System.Drawing.Size(618, 416)
        Me.picGraph.TabIndex = 23
        Me.picGraph.TabStop = False
        '
        'lblScale
        '
        Me.lblScale.AutoSize = True
        Me.lblScale.Location = New System.Drawing.Point(291, 540)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.Size = New System.Drawing.Size(122, 13)
        Me.lblScale.TabIndex = 24
        Me.lblScale.Text = "Liquid-Liquid Equilibria"
        '
        'lblCopyRight
        '
        Me.lblCopyRight.AutoSize = True
        Me.lblCopyRight.Location = New System.Drawing.Point(34, 403)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(38, 13)
        Me.lblCopyRight.TabIndex = 21
        Me.lblCopyRight.Text = "Label4"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(994, 17)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(994, 46)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 252)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 56)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Edit Table"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 314)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 83)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Enter Refractive Index and Mass Percents into the above table in Increasing order" &
    " then click one of the buttons to the right to graph."
        '
        'PlotGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1081, 564)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dgData)
        Me.Controls.Add(Me.picGraph)
        Me.Controls.Add(Me.lblScale)
        Me.Controls.Add(Me.lblCopyRight)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "PlotGridForm"
        Me.Text = "frmBioChem  - Histogram1"
        CType(Me.dgData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgData As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents lblScale As System.Windows.Forms.Label
    Friend WithEvents lblCopyRight As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
End Class
