<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's modal windows from a timer, as a person would, and waits for the program's
''' message loop.
''' </summary>
Friend Module UiHelper

    ''' <summary>
    ''' A step that finds the shown window titled strTitle, types strFile into its file name box where
    ''' given, and clicks its button (or toolbar button) whose text is strButton. It answers once.
    ''' </summary>
    Friend Function Click(strTitle As String, strButton As String, Optional strFile As String = Nothing) As Func(Of Boolean)
        Dim finder As Func(Of Form) = Window(strTitle)
        Return Function()
                   Dim frm As Form = finder()
                   If frm Is Nothing Then Return False
                   Dim controls As List(Of Control) = AllControls(frm)
                   If strFile IsNot Nothing Then
                       controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
                   End If
                   Dim button As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = strButton)
                   If button IsNot Nothing Then
                       frm.BeginInvoke(New Action(AddressOf button.PerformClick))
                   Else
                       Dim item As ToolStripItem = controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text.Replace("&", "") = strButton)
                       frm.BeginInvoke(New Action(AddressOf item.PerformClick))
                   End If
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' A step that runs check on the shown window titled strTitle, once.
    ''' </summary>
    Friend Function Look(strTitle As String, check As Action(Of Form)) As Func(Of Boolean)
        Dim finder As Func(Of Form) = Window(strTitle)
        Return Function()
                   Dim frm As Form = finder()
                   If frm Is Nothing Then Return False
                   check(frm)
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Finds the shown window titled strTitle, from the second tick that sees it on, so that its Load and
    ''' Shown handlers have run.
    ''' </summary>
    Private Function Window(strTitle As String) As Func(Of Form)
        Dim seen As Form = Nothing
        Return Function()
                   Dim frm As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Text = strTitle)
                   If frm Is seen Then Return frm
                   seen = frm
                   Return Nothing
               End Function
    End Function

    ''' <summary>
    ''' The text of a message box; Mono's MessageBox paints it and keeps it in a field of its own.
    ''' </summary>
    Friend Function MessageText(frm As Form) As String
        Return CStr(frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm))
    End Function

    Private Function AllControls(parent As Control) As List(Of Control)
        Dim list As New List(Of Control)
        For Each ctl As Control In parent.Controls
            list.Add(ctl)
            list.AddRange(AllControls(ctl))
        Next
        Return list
    End Function

    ''' <summary>
    ''' Runs the steps in turn, one a tick, while the program's own modal windows run the message loop.
    ''' The timer is returned so that a test can check that every step was taken.
    ''' </summary>
    Friend Function Answer(ParamArray steps() As Func(Of Boolean)) As Queue(Of Func(Of Boolean))
        Dim pending As New Queue(Of Func(Of Boolean))(steps)
        Dim tmr As New Timer With {.Interval = 150}
        AddHandler tmr.Tick, Sub()
                                 If pending.Count > 0 AndAlso pending.Peek()() Then pending.Dequeue()
                                 If pending.Count = 0 Then tmr.Stop()
                             End Sub
        tmr.Start()
        Return pending
    End Function

    ''' <summary>
    ''' Runs the message loop until done is True, for ten seconds at the most.
    ''' </summary>
    Friend Sub WaitFor(done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(10)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done(), "the program did not get there in time")
    End Sub

    Friend Function WriteDataFile(ParamArray lines() As String) As String
        Dim strFile As String = Path.GetTempFileName()
        File.WriteAllLines(strFile, lines)
        Return strFile
    End Function

    ''' <summary>
    ''' Forgets the data that earlier tests imported and closes the windows they left open.
    ''' </summary>
    Friend Sub ResetProgram()
        CurrentDataset = New stCPT_Dataset
        objSoundData.Clear()
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Dispose()
        Next
    End Sub

End Module

''' <summary>
''' Tests of the program's windows start and end with no data and no window left open.
''' </summary>
Public MustInherit Class ProgramTests
    Implements IDisposable

    Protected Sub New()
        ResetProgram()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ResetProgram()
    End Sub

End Class
