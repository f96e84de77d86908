' Plots the points added through AddPoint as a line on lblScale and can save that plot as a JPEG.
' The save copies the label's window pixels into a bitmap with the GDI BitBlt call. SBTdata is
' shared by AddPoint and the Paint handler. It must be allocated before either runs, because both
' call UBound on it. Cancel only hides the form.
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging


Public Class frmSBT1986
    ''' <summary>
    ''' Every device context taken with GetWindowDC must be returned with ReleaseDC for the same
    ''' window.
    ''' </summary>
    Public Declare Function GetWindowDC Lib "user32" Alias "GetWindowDC" (ByVal hwnd As IntPtr) As IntPtr
    Private Declare Function ReleaseDC Lib "user32" (ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer

    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, _
                                                         ByVal xDest As Integer, _
                                                         ByVal yDest As Integer, _
                                                         ByVal wDest As Integer, _
                                                         ByVal hDest As Integer, _
                                                         ByVal hdcSource As IntPtr, _
                                                         ByVal xSrc As Integer, _
                                                         ByVal ySrc As Integer, _
                                                         ByVal RasterOp As Int32) As Boolean



    ''' <summary>
    ''' Each point is drawn as given, in lblScale's pixel coordinates, with no scaling.
    ''' </summary>
    Public SBTdata() As PointF


    Public Sub AddPoint(Rf As Single, qt As Single)
        ' Every call copies the whole array into one a slot larger, so the new point always lands
        ' after the last one.
        ReDim Preserve SBTdata(0 To UBound(SBTdata) + 1)
        SBTdata(UBound(SBTdata)) = New PointF(Rf, qt)
    End Sub


    Private Sub lblScale_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles lblScale.Paint
        ' Nothing is drawn until the array reaches index 5, that is, six points.
        If UBound(SBTdata) < 5 Then Exit Sub

        Using p As New Pen(Color.DeepSkyBlue, 2)
            e.Graphics.DrawLines(p, SBTdata)
        End Using
    End Sub


    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Hide()

    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "GARRITRO Image (.jpg)|*.jpg"
        SaveFileDialog1.ShowDialog()
        Dim strFileName As String
        strFileName = SaveFileDialog1.FileName

        ' VB compares a String with Nothing as if it were "", so a cancelled dialog with an empty
        ' FileName skips the save.
        If strFileName <> Nothing Then
            Using myImage As Bitmap = ScreenShot()
                myImage.Save(strFileName, ImageFormat.Jpeg)
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Copies lblScale, the plot, from the label's own window.
    ''' </summary>
    Private Function ScreenShot() As Bitmap
        Dim grab_Bitmap As New Bitmap(lblScale.Width, lblScale.Height)
        Dim grab_Graphics As Graphics
        Dim dest_Surface As IntPtr
        Dim source_Surface As IntPtr
        grab_Graphics = Graphics.FromImage(grab_Bitmap)
        ' The HDC must be released before the Graphics is disposed and the bitmap used. BitBlt
        ' from the window DC takes the label's pixels as they currently appear on screen.
        dest_Surface = grab_Graphics.GetHdc()
        source_Surface = GetWindowDC(lblScale.Handle)
        BitBlt(dest_Surface, 0, 0, lblScale.Width, lblScale.Height, source_Surface, 0, 0, CopyPixelOperation.SourceCopy)
        ReleaseDC(lblScale.Handle, source_Surface)
        grab_Graphics.ReleaseHdc(dest_Surface)
        grab_Graphics.Dispose()
        Return grab_Bitmap
    End Function

    Private Sub frmSBT1986_FormClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.FormClosing
        Me.Hide()
    End Sub
End Class
