Imports System.ComponentModel
Imports System.IO
Imports C1.Win.C1FlexGrid

Public Class frmImportCPT

    Public blnConfirmed As Boolean

    'CONFIG_________________________________
    Dim pFileProperty As mdlGeneral.stFileProperties
    Public _Z_col As Integer
    Public _qc_col As Integer
    Public _fs_col As Integer
    Public _u2_col As Integer
    Public _vs_col As Integer

#Region "File import"


    ''' <summary>
    ''' Writes pFileProperty back to the caller only after RefreshData completes: when the dialog
    ''' returns OK, or at once in silent mode. Cancelling the dialog, or any runtime error routed to
    ''' OpenFailed, leaves the caller's FileProperties variable as it was.
    ''' </summary>
    Public Sub OpenFile(ByRef FileProperties As mdlGeneral.stFileProperties, Optional SilentMode As Boolean = False)
        Dim strStatus As String
        On Error GoTo OpenFailed
        pFileProperty = FileProperties
        dlgOpen.Filter = "(*.*)|*.*"
        strStatus = ValidateFile(pFileProperty.FullFileName)

        If strStatus = "" Then
            ' Reset on every call, so a previous import's confirmation is never carried over.
            blnConfirmed = False
            If Not SilentMode Then
                If Me.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            Else
                blnConfirmed = True
            End If
            RefreshData()
            FileProperties = pFileProperty

        Else
            MsgBox(strStatus, MsgBoxStyle.Exclamation, "Error")
        End If
        Exit Sub
OpenFailed:
        MsgBox("The data file could not be read." & vbCrLf & _
               Err.Number & ": " & Err.Description, MsgBoxStyle.Critical, "Error")

    End Sub

    Private Sub ShowFile(strFilename As String)
    End Sub

    Private Function ValidateFile(strFile As String) As Boolean
        Return True
    End Function


    'This sets the file properties
    Private Sub UpdateFileProperites(sender As Object, e As EventArgs) Handles cmbDelimeter.SelectionChangeCommitted, txtHeaderLines.TextChanged, txtHeaderLines.LostFocus
    End Sub

    Private Sub UpdateStatusMessage()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
    End Sub

    Private Sub ResetProperties(sender As Object, e As EventArgs) Handles _
        txtFile.TextChanged, cmbDelimeter.SelectionChangeCommitted,
        cmbDelimeter.GotFocus, txtHeaderLines.TextChanged
    End Sub


    Private Sub lnkChangeFile_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

#End Region


    Public Sub RefreshData()
    End Sub

    Private Sub CreateHeader()

    End Sub


    Private Sub ShowColumnsHaveHeader(Optional blnHasHeaders As Boolean = False)

    End Sub

    ''' <summary>
    ''' Each line loses its first CInt(length / 3) - 4 characters. For example, a 30-character line
    ''' loses 6, and a 35-character line loses 8, because CInt rounds 11.67 up to 12. Lines shorter
    ''' than 11 characters make Substring throw. More than 20 lines overrun result.
    ''' </summary>
    Private Function FillDataOnColumns_Fixedwidth(Data As String, Col As String, blnHasHeaders As Boolean) As String
        Dim strArr() As String
        Dim result(19) As String
        strArr = Data.Split(vbLf)
        For I = 0 To strArr.Length - 1
            result(I) = strArr(I).Substring(0, CInt(strArr(I).Length / 3) - 4)
            strArr(I) = strArr(I).Remove(0, CInt(strArr(I).Length / 3) - 4)
        Next
        Return Strings.Join(strArr, vbLf)
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs)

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
