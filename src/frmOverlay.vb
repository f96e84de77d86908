' Overlays one series per sounding on three charts, one per participant picked in three combo
' boxes. Load ticks one list entry per sounding and fills the combos from the first sounding's
' participants. Refresh hides the charts, then has DrawChart rebuild each chart in turn while
' holding mut1. Each series draws its values from Test for the chosen column, in a colour from
' GetHoleColor, and is hidden when its list entry is unticked.
Imports System.ComponentModel
Imports JaldetiaTools

Public Class frmOverlay

    Public dgBasic As C1.Win.C1FlexGrid.C1FlexGrid
    Public dgAdvanced As C1.Win.C1FlexGrid.C1FlexGrid


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Colours cycle every 15 indexes, so index 17 gives 17 Mod 15 = 2, DarkGreen. A negative index
    ''' leaves a negative remainder that no case matches, so the default Color value is returned.
    ''' </summary>
    Private Function GetHoleColor(index As Short) As Drawing.Color

        Dim i As Short

        i = index Mod 15

        Select Case i

            Case 0

                GetHoleColor = Color.Black

            Case 1

                GetHoleColor = Color.Blue

            Case 2

                GetHoleColor = Color.DarkGreen

            Case 3

                GetHoleColor = Color.Goldenrod

            Case 4
                GetHoleColor = Color.Gray
            Case 5

                GetHoleColor = Color.Green

            Case 6

                GetHoleColor = Color.DarkRed

            Case 7

                GetHoleColor = Color.Indigo

            Case 8

                GetHoleColor = Color.Khaki

            Case 9

                GetHoleColor = Color.LawnGreen


            Case 10

                GetHoleColor = Color.Magenta

            Case 11

                GetHoleColor = Color.Orange

            Case 12

                GetHoleColor = Color.Pink

            Case 13

                GetHoleColor = Color.Purple

            Case 14

                GetHoleColor = Color.White

        End Select


    End Function

    Private Function GetMeasureTotal(useAlternate As Short, column As Integer, hole As Integer) As Double

    End Function

    Private Sub DrawChart(_Chart As C1.Win.C1Chart.C1Chart, _
                          intCOL As Integer, Xtitle As String)

        Dim i As Short
        Dim k As Integer

        mut1.WaitOne()

        With _Chart

            .SuspendLayout()

            ' Clearing first stops the series from a previous refresh from piling up under the new
            ' ones.
            .ChartGroups(0).ChartData.SeriesList.Clear()

            .Header.Visible = False
            .Footer.Visible = False


            For i = 0 To lstTestHoles.Items.Count - 1

                ' Each item holds the zero-based sounding number added in Load, so k picks the
                ' Test entry and sets the "Hole k+1" label.
                k = lstTestHoles.Items(i)


                With .ChartGroups(0).ChartData.SeriesList.AddNewSeries()


                    .Display = C1.Win.C1Chart.SeriesDisplayEnum.Show

                    .Y.CopyDataIn(Test(k).Value(intCOL))

                    ' Unchecked converts to False, but both Checked and Indeterminate convert to
                    ' True. Hidden series still carry their data.
                    If lstTestHoles.GetItemCheckState(i) Then

                        .Display = C1.Win.C1Chart.SeriesDisplayEnum.Show

                    Else

                        .Display = C1.Win.C1Chart.SeriesDisplayEnum.Hide


                    End If


                    .LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.Solid

                    .SymbolStyle.OutlineColor = Color.Black

                    .SymbolStyle.Color = GetHoleColor(k)

                    .Label = "Hole " & CStr(k + 1)


                End With



            Next

            .ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot

            .ChartArea.AxisX.AnnotationRotation = 90

            .ChartArea.AxisX.Visible = True

            .ChartArea.AxisY.Visible = True

            .ChartArea.AxisX.UnitMajor = 2

            .ChartArea.AxisX.Text = Xtitle


            .Refresh()
            .Visible = True

            .ResumeLayout()

        End With

        mut1.ReleaseMutex()

    End Sub
    Private Sub frmOverlay_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.SuspendLayout()

        Dim objSD As clsCPTSoundData
        Dim objPart As clsParticipant

        ' Exiting here still calls ResumeLayout, so it stays paired with the SuspendLayout above.
        If objSoundData Is Nothing Then Me.ResumeLayout() : Exit Sub

        ' Each sounding's zero-based number, ticked, as DrawChart reads them.
        For k As Integer = 0 To objSoundData.Count - 1
            lstTestHoles.Items.Add(k, True)
        Next

        For Each objSD In objSoundData


            For Each objPart In objSD.Participant

                With cmbPar1.Items
                    .Add(objPart.ParticipantName)

                End With

                With cmbPar2.Items
                    .Add(objPart.ParticipantName)

                End With

                With cmbPar3.Items
                    .Add(objPart.ParticipantName)

                End With

            Next


            ' Only the first sounding's participants are listed, so each combo index follows that
            ' sounding's participant order.
            Exit For

        Next


        Me.ResumeLayout()

    End Sub

    Private Sub InsertDataClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub CloseClick(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click

        ' DrawChart sets Visible back to True once a chart is rebuilt, so a chart stays hidden
        ' only while it is redrawn.
        FirstChart.Visible = False
        SecondChart.Visible = False
        ThirdChart.Visible = False


        ' The column is the combo index plus one, so the third name (index 2) reads column 3. With
        ' nothing selected, the index is -1, giving column 0 and an empty axis title.
        DrawChart(FirstChart, cmbPar1.SelectedIndex + 1, CStr(cmbPar1.SelectedItem))
        DrawChart(SecondChart, cmbPar2.SelectedIndex + 1, CStr(cmbPar2.SelectedItem))
        DrawChart(ThirdChart, cmbPar3.SelectedIndex + 1, CStr(cmbPar3.SelectedItem))


    End Sub

    Private Sub ProcessAllHoles()

    End Sub

    ''' <summary>
    ''' Ticks every sounding again, but the charts change only on the next Refresh.
    ''' </summary>
    Private Sub lnkAll_LinkClicked(sender As Object, e As EventArgs) Handles lnkAll.LinkClicked

        Dim k As Integer
        Dim m As Integer = lstTestHoles.Items.Count - 1


        For k = 0 To m

            lstTestHoles.SetItemChecked(k, True)

        Next k

    End Sub

    Private Sub OnLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub


    Private Sub frmOverlay_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
    End Sub


End Class
