''' <summary>
''' A dialog where the user picks report items in a two-level tree and sets a charts-per-page count.
''' Choices pass to and from the caller through strBasic and strAdvanced, which hold '0'/'1' flags.
''' Shown builds the tree and restores the checks from those strings, or applies defaults. Save sets
''' blnConfirmed and closes the form, and FormClosing then rewrites both strings from the tree, the
''' selective radio button and the text box. Cancel only hides the form. The caller fills the
''' strings before showing the form and reads them and blnConfirmed afterwards.
''' </summary>
Public Class frmReportManager
    Public strBasic As String
    Public strAdvanced As String
    Public blnConfirmed As Boolean
    Public intNumberofCharts As Integer
    ''' <summary>
    ''' Hide rather than Close keeps FormClosing from running, so the strings keep the values they
    ''' held when the form was shown.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        blnConfirmed = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The flag must be set before Close, because Close raises FormClosing, which rebuilds the
    ''' strings only while blnConfirmed is True.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        blnConfirmed = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' With the tree built in Shown, clicking Basic Items (index 0, two children) turns Include
    ''' Profile black. Clicking Include Profile (index 1, with a parent) turns Include Mixture
    ''' black. Advanced Items and Include Mixture match neither test, so clicking them changes
    ''' nothing.
    ''' </summary>
    Private Sub tvOptions_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvOptions.NodeMouseClick
        If e.Node.Index = 0 AndAlso e.Node.Nodes.Count > 1 Then
            e.Node.Nodes.Item(1).ForeColor = Color.Black
        ElseIf e.Node.Index = 1 AndAlso e.Node.Parent IsNot Nothing Then
            e.Node.Parent.Nodes.Item(0).ForeColor = Color.Black
        End If


    End Sub

    Private Sub frmReportManager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmReportManager_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Dim treeNode As TreeNode = New TreeNode("Basic Items")
        Dim treeNode_Sub1 As TreeNode = New TreeNode("Include Mixture")
        Dim treeNode_Sub2 As TreeNode = New TreeNode("Include Profile")
        Dim treeNode2 As TreeNode = New TreeNode("Advanced Items")

        treeNode.Name = "Basic"
        treeNode.Nodes.AddRange(New TreeNode() {treeNode_Sub1, treeNode_Sub2})
        treeNode2.Name = "Advanced"

        tvOptions.Nodes.AddRange(New TreeNode() {treeNode, treeNode2})
        tvOptions.ForeColor = Color.White
        tvOptions.BackColor = Color.LightSlateGray

        ' Stored strings are applied only when strBasic and strAdvanced together hold 6 characters,
        ' as FormClosing saves them with a charts-per-page. Otherwise the defaults apply: every item
        ' checked, Auto Save, and 1 chart per page.
        If Len(strBasic & strAdvanced) >= 6 Then
            ' Each flag is one character read by position. strBasic holds Basic, Include Mixture
            ' and Include Profile, and strAdvanced holds Advanced Items, the selective choice and
            ' the chart count. For "101" and "014", Basic is checked and expanded, Include Profile
            ' is checked, Advanced stays unchecked, rbSelective is chosen and 4 is shown.
            If Microsoft.VisualBasic.Mid(strBasic, 1, 1) = "1" Then
                tvOptions.Nodes.Item(0).Checked = True
                tvOptions.Nodes.Item(0).ExpandAll()
            End If
            If Microsoft.VisualBasic.Mid(strBasic, 2, 1) = "1" Then
                tvOptions.Nodes.Item(0).Nodes.Item(0).Checked = True
            End If
            If Microsoft.VisualBasic.Mid(strBasic, 3, 1) = "1" Then
                tvOptions.Nodes.Item(0).Nodes.Item(1).Checked = True
            End If

            If Microsoft.VisualBasic.Mid(strAdvanced, 1, 1) = "1" Then
                tvOptions.Nodes.Item(1).Checked = True
            End If
            If Microsoft.VisualBasic.Mid(strAdvanced, 2, 1) = "1" Then
                rbSelective.Checked = True
            Else
                rbOnscreen.Checked = True
            End If
            Dim intitems As Integer
            ' The character becomes an Integer by implicit conversion. Only 1, 2 and 4 are kept,
            ' and any other digit, such as 3, falls back to 2 rather than the default branch's 1.
            intitems = Microsoft.VisualBasic.Mid(strAdvanced, 3, 1)
            Select Case intitems
                Case 1
                    txtCharts_Page.Text = "1"
                Case 2
                    txtCharts_Page.Text = "2"
                Case 4
                    txtCharts_Page.Text = "4"
                Case Else
                    txtCharts_Page.Text = "2"
            End Select
        Else
            ' Checking a parent TreeNode does not check its children, so each node is set on its
            ' own.
            tvOptions.Nodes.Item(0).Checked = True
            tvOptions.Nodes.Item(0).ExpandAll()
            tvOptions.Nodes.Item(0).Nodes.Item(0).Checked = True
            tvOptions.Nodes.Item(0).Nodes.Item(1).Checked = True
            tvOptions.Nodes.Item(1).Checked = True
            rbSelective.Checked = True
            txtCharts_Page.Text = "1"
        End If


    End Sub

    Private Sub frmReportManager_FormClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.FormClosing

        Me.Hide()

        ' A close with blnConfirmed False, such as one from the title bar, leaves both strings as
        ' they were.
        If blnConfirmed = True Then

            ' Both strings are rebuilt from empty, in the same positions Shown reads them.
            strBasic = ""
            strAdvanced = ""

            If tvOptions.Nodes.Item(0).Checked = True Then
                strBasic = strBasic & "1"
            Else
                strBasic = strBasic & "0"
            End If

            If tvOptions.Nodes.Item(0).Nodes(0).Checked = True Then
                strBasic = strBasic & "1"
            Else
                strBasic = strBasic & "0"
            End If

            If tvOptions.Nodes.Item(0).Nodes(1).Checked = True Then
                strBasic = strBasic & "1"
            Else
                strBasic = strBasic & "0"
            End If

            If tvOptions.Nodes.Item(1).Checked = True Then
                strAdvanced = strAdvanced & "1"
            Else
                strAdvanced = strAdvanced & "0"
            End If

            If rbSelective.Checked = True Then
                strAdvanced = strAdvanced & "1"
            Else
                strAdvanced = strAdvanced & "0"
            End If

            ' The text is appended as typed. A count of "12" saves strAdvanced as "0112", which
            ' reloads as 1 chart per page. Empty text leaves five characters in total, so the next
            ' Shown applies the defaults.
            strAdvanced = strAdvanced & txtCharts_Page.Text

        End If
    End Sub
End Class
