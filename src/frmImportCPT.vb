' Lets the user confirm how a delimited CPT data file is read, then writes the chosen settings
' back to the caller. OpenFile checks that the file exists and loads the caller's settings into
' the controls. It then shows the dialog, unless in silent mode. Changes to the delimiter and
' header-line controls re-run UpdateFileProperites, which rebuilds the preview grid through
' ShowFile. On confirmation, RefreshData fills in default column numbers from the preview's column
' count and stores them with the file name in pFileProperty, which OpenFile hands back. The
' preview must exist before RefreshData runs, since it reads the grid's DataTable.
Imports System.ComponentModel
Imports System.IO
Imports C1.Win.C1FlexGrid

Public Class frmImportCPT

    ''' <summary>
    ''' Reset to False on each valid open; it becomes True only through the Save button or silent
    ''' mode.
    ''' </summary>
    Public blnConfirmed As Boolean

    'CONFIG_________________________________
    Dim pFileProperty As mdlGeneral.stFileProperties
    ''' <summary>
    ''' One-based column numbers. A zero _Z_col means no mapping has been made yet, which triggers
    ''' the defaults in RefreshData; set values persist between calls on the same form.
    ''' </summary>
    Public _Z_col As Integer
    Public _qc_col As Integer
    Public _fs_col As Integer
    Public _u2_col As Integer
    Public _vs_col As Integer

#Region "File import"


    Public Sub OpenFile(ByRef FileProperties As mdlGeneral.stFileProperties, Optional SilentMode As Boolean = False)
        Dim strStatus As String
        On Error GoTo OpenFailed
        ' Work is done on pFileProperty, and the caller's argument is reassigned only at the end,
        ' after confirmation.
        pFileProperty = FileProperties
        dlgOpen.Filter = "(*.*)|*.*"
        strStatus = ValidateFile(pFileProperty.FileName)

        If strStatus = "" Then
            blnConfirmed = False
            ' The file box is filled first because the handlers fired by the following assignments
            ' exit while it is empty.
            txtFile.Text = pFileProperty.FileName
            ' A zero delimiter leaves the combo box as it was; otherwise the enum value's name is
            ' put in the box, which Enum.Parse later reads back.
            If pFileProperty.Delimeter > 0 Then cmbDelimeter.Text = pFileProperty.Delimeter.ToString()
            txtHeaderLines.Text = CStr(pFileProperty.HeaderLines)
            UpdateFileProperites(Nothing, Nothing)
            If Not SilentMode Then
                ' Cancelling or closing the window skips RefreshData and the write-back, so the
                ' caller's settings stay unchanged.
                If Me.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Else
                blnConfirmed = True
            End If
            RefreshData()
            FileProperties = pFileProperty

        Else
            MsgBox(strStatus, MsgBoxStyle.Exclamation, "Error")
        End If
        ' Keeps the normal path from running into the error handler.
        Exit Sub
OpenFailed:
        MsgBox("The data file could not be read." & vbCrLf & _
               Err.Number & ": " & Err.Description, MsgBoxStyle.Critical, "Error")

    End Sub

    ''' <summary>
    ''' Shows the file's lines after the header lines in dgDataPreview, split by the delimiter.
    ''' </summary>
    Private Sub ShowFile(strFilename As String)
        Dim tblPreview As New DataTable
        ' A header count of zero or less skips nothing.
        For Each strLine As String In File.ReadAllLines(strFilename).Skip(pFileProperty.HeaderLines)
            Dim strFields() As String = pFileProperty.SplitLine(strLine)
            ' Columns grow to the widest line seen so far, and shorter lines leave their trailing
            ' cells empty; for example, lines with 3 and then 5 fields give a five-column table.
            While tblPreview.Columns.Count < strFields.Length
                tblPreview.Columns.Add("Column " & tblPreview.Columns.Count + 1)
            End While
            tblPreview.Rows.Add(strFields)
        Next
        dgDataPreview.DataSource = tblPreview
    End Sub

    ''' <summary>
    ''' Returns "" when the file can be read, else the message to show.
    ''' </summary>
    Private Function ValidateFile(strFile As String) As String
        If Not File.Exists(strFile) Then Return "The file " & strFile & " does not exist."
        Return ""
    End Function


    'This sets the file properties
    Private Sub UpdateFileProperites(sender As Object, e As EventArgs) Handles cmbDelimeter.SelectionChangeCommitted, txtHeaderLines.TextChanged, txtHeaderLines.LostFocus
        If txtFile.Text = "" Then Exit Sub
        ' SelectedItem is Nothing when the user has typed into the box, so the typed text is
        ' parsed instead, as an enum name or number.
        pFileProperty.Delimeter = [Enum].Parse(GetType(enDelimeter), If(cmbDelimeter.SelectedItem, cmbDelimeter.Text))
        ' Val reads the leading number, so "3 lines" gives 3 and an empty box gives 0.
        pFileProperty.HeaderLines = Val(txtHeaderLines.Text)
        ShowFile(txtFile.Text)
    End Sub

    Private Sub UpdateStatusMessage()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        blnConfirmed = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ResetProperties(sender As Object, e As EventArgs) Handles _
        txtFile.TextChanged, cmbDelimeter.SelectionChangeCommitted,
        cmbDelimeter.GotFocus, txtHeaderLines.TextChanged
    End Sub


    Private Sub lnkChangeFile_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

#End Region


    ''' <summary>
    ''' Writes the dialog's choices into pFileProperty. Unless set, the columns follow the file's order
    ''' z, qc, fs, u2, then vs where the file has a fifth column.
    ''' </summary>
    Public Sub RefreshData()
        ' Re-reads the controls so the stored delimiter and header count match what the preview
        ' last showed.
        UpdateFileProperites(Nothing, Nothing)
        If _Z_col = 0 Then
            _Z_col = 1 : _qc_col = 2 : _fs_col = 3 : _u2_col = 4
            ' With four or fewer columns, _vs_col keeps its earlier value, which is zero on first
            ' use.
            If CType(dgDataPreview.DataSource, DataTable).Columns.Count > 4 Then _vs_col = 5
        End If
        With pFileProperty
            .FileName = txtFile.Text
            .Z_col = _Z_col : .qc_col = _qc_col : .fs_col = _fs_col : .u2_col = _u2_col : .vs_col = _vs_col
        End With
    End Sub

    Private Sub CreateHeader()

    End Sub


    Private Sub ShowColumnsHaveHeader(Optional blnHasHeaders As Boolean = False)

    End Sub

    ''' <summary>
    ''' Each line loses its first CInt(length / 3) - 4 characters. For example, a 30-character line
    ''' loses 6, and a 35-character line loses 8, because CInt rounds 11.67 up to 12. Lines shorter
    ''' than 14 characters lose none.
    ''' </summary>
    Private Function FillDataOnColumns_Fixedwidth(Data As String, Col As String, blnHasHeaders As Boolean) As String
        Dim strArr() As String
        Dim result() As String
        ' Lines ending in CR LF keep the CR, which counts toward each line's length.
        strArr = Data.Split(vbLf)
        ReDim result(strArr.Length - 1)
        For I = 0 To strArr.Length - 1
            result(I) = strArr(I).Substring(0, Math.Max(CInt(strArr(I).Length / 3) - 4, 0))
            strArr(I) = strArr(I).Remove(0, Math.Max(CInt(strArr(I).Length / 3) - 4, 0))
        Next
        Return Strings.Join(strArr, vbLf)
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes the modal dialog without touching blnConfirmed, so it stays False from OpenFile.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnUnits_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkDefault_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkZeroReading_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub dlgOpen_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub lnkExcel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub


    Private Sub button3_Click_1(sender As Object, e As EventArgs)

    End Sub
End Class
