Imports System.Runtime.InteropServices
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart
Imports System.Drawing.Drawing2D
Public Class PlotSaveForm
    <DllImport("gdi32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal xDest As Integer, ByVal yDest As Integer, ByVal wDest As Integer, ByVal hDest As Integer, ByVal hdcSource As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal RasterOp As Integer) As Boolean
    End Function
    Public Declare Function GetWindowDC Lib "user32" Alias "GetWindowDC" (ByVal hwnd As IntPtr) As IntPtr
    Public SBTdata() As PointF
    ''' <summary>
    ''' Stores Rf on the X axis and qtn on the Y axis, growing SBTdata by exactly one element per
    ''' call. An empty array becomes one element, with the point at index 0. Every call copies the
    ''' whole array, and a Nothing array makes the Length read throw.
    ''' </summary>
    Public Sub AddPoint(Rf As Single, qtn As Single)
        ReDim Preserve SBTdata(SBTdata.Length)
        SBTdata(SBTdata.Length - 1) = New PointF(Rf, qtn)
    End Sub
    Private Sub Chart2D1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PictureBox2_Paint(sender As Object, e As PaintEventArgs)
    End Sub
    Private Sub PictureBox2_MouseMove(sender As Object, e As MouseEventArgs)

    End Sub
    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs)
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Captures the form at click time, so the saved image shows whatever is drawn then, next
        ' to the table of every point added so far.
        ForSavingObject.SaveToWord(CaptureFormImage, "Save to Word", ForSavingObject.PointsToTable(SBTdata), True)
    End Sub
    ''' <summary>
    ''' Width and Height include the non-client area, so the bitmap covers the full window, not just
    ''' the client region.
    ''' </summary>
    Private Function CaptureFormImage() As Bitmap
        Dim imgGraph As New System.Drawing.Bitmap(Me.Width, Me.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Me.DrawToBitmap(imgGraph, New Rectangle(0, 0, Me.Width, Me.Height))
        Return imgGraph
    End Function
    ''' <summary>
    ''' Closing only hides the form, so later AddPoint calls still reach the same points array.
    ''' </summary>
    Private Sub Form_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
