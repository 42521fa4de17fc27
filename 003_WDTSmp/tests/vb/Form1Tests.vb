''' <summary>
''' Tests the watchdog form against a temporary board file. Each instance writes WDT=stopped, sets
''' MTDLL_BOARD, then builds and shows form1, so every test starts from a shown form. The tests fill
''' the four inputs and click Start WDT through ClickStart. Its timer callback inspects the form and
''' clicks a stop button while the start handler's loop is still running. After the click returns,
''' the tests check the result text, the button states and the board file.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly board As String = IO.Path.GetTempFileName()
    Private ReadOnly form As form1

    Public Sub New()
        IO.File.WriteAllText(board, "WDT=stopped" & vbLf)
        Environment.SetEnvironmentVariable("MTDLL_BOARD", board)
        ' The form is built only after the variable points at this test's file.
        form = New form1()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.File.Delete(board)
    End Sub

    Private Function BoardText() As String
        Return IO.File.ReadAllText(board)
    End Function

    ''' <summary>
    ''' The mode is set through the combo's text, not its selection. It defaults to WDT_RESET.
    ''' </summary>
    Private Sub Fill(timeout As String, interval As String, count As String, Optional mode As String = "WDT_RESET")
        form.EDIT_TIMEOUT.Text = timeout
        form.EDIT_TICKINT.Text = interval
        form.EDIT_TICKCNT.Text = count
        form.COMBO_MODE.Text = mode
    End Sub

    ' Clicks Start WDT; while its clear loop runs, whileRunning is called every 20 ms and clicks
    ' a stop button to end it.
    Private Sub ClickStart(whileRunning As Action(Of Integer))
        ' Elapsed time is measured from just before the click and passed to the callback in
        ' milliseconds.
        Dim started = Environment.TickCount
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               whileRunning(Environment.TickCount - started)
                               ' After 10 s the stop button is clicked regardless, so a callback
                               ' that never stops the loop cannot hang the test.
                               If Environment.TickCount - started > 10000 Then form.BTN_WDTSTOP.PerformClick()
                           End Sub
        t.Start()
        ' A Windows Forms timer ticks on the UI thread, so the callback runs only while the start
        ' handler pumps messages. PerformClick returns once that handler ends.
        form.BTN_WDTSTART.PerformClick()
        ' The timer is disposed after the click returns, so no later tick can reach the asserts.
        t.Dispose()
    End Sub

    <Fact>
    Public Sub ClearingKeepsTheWatchdogFromFiring()
        Dim state As String = Nothing
        ' With count 0 the test expects clearing to continue: the board must still say running
        ' after 1.5 s, past the timeout of 1.
        Fill("1", "100", "0")
        ClickStart(Sub(ms)
                       If ms > 1500 Then
                           ' The board is captured before stopping, because the stop click
                           ' rewrites it to stopped.
                           state = BoardText()
                           form.BTN_WDTSTOP.PerformClick()
                       End If
                   End Sub)
        Assert.Contains("WDT=running", state)
        Assert.Equal("WDTを停止しました", form.EDIT_RETURN.Text)
        Assert.True(form.BTN_WDTSTART.Enabled)
        Assert.False(form.BTN_WDTSTOP.Enabled)
        Assert.Contains("WDT=stopped", BoardText())
    End Sub

    <Fact>
    Public Sub TickLimitRunsOutAndTheWatchdogFires()
        Dim counts As New List(Of String)
        Dim message As String = Nothing
        ' Count 3 with 50 ms ticks should count down 3, 2, 1, 0. WDT_POL is expected to write mode
        ' 0x10.
        Fill("1", "50", "3", "WDT_POL")
        ClickStart(Sub(ms)
                       ' Each value is recorded once, in the order seen. Polling every 20 ms is
                       ' faster than the 50 ms tick, so no step should be missed.
                       If Not counts.Contains(form.EDIT_TICKCNT.Text) Then counts.Add(form.EDIT_TICKCNT.Text)
                       ' The message is taken at the first poll that sees 0.
                       If form.EDIT_TICKCNT.Text = "0" AndAlso message Is Nothing Then message = form.EDIT_RETURN.Text
                       ' Stopping only after the board shows fired proves the watchdog actually
                       ' went off.
                       If BoardText().Contains("WDT=fired") Then form.BTN_WDTSTOP.PerformClick()
                   End Sub)
        Assert.Equal({"3", "2", "1", "0"}, counts)
        Assert.Equal("チックカウント値を超過しました。タイムアウト値経過後にリセットします", message)
        Assert.Contains("WDT_MODE=0x10", BoardText())
    End Sub

    <Fact>
    Public Sub StopTickEndsClearingAndTheWatchdogFires()
        Dim fired As Boolean
        Fill("1", "100", "0")
        ' Stop tick is clicked at the first tick where it is enabled. This ends the clear loop
        ' without stopping the watchdog.
        ClickStart(Sub(ms) If form.BTN_TICKSTOP.Enabled Then form.BTN_TICKSTOP.PerformClick())
        Assert.Equal("タイマクリアを停止しました。WDTを停止しない限り指定タイムアウト値経過後にシステムはリセットされます。", form.EDIT_RETURN.Text)
        Assert.True(form.BTN_WDTSTOP.Enabled)
        ' Polls up to 100 times at 20 ms, about 2 s, for the board to show fired.
        For i = 1 To 100
            Threading.Thread.Sleep(20)
            fired = BoardText().Contains("WDT=fired")
            If fired Then Exit For
        Next
        Assert.True(fired)
    End Sub

    <Theory>
    <InlineData("NONE", "0xFF")>
    <InlineData("WDT_RESET", "0x00")>
    <InlineData("WDT_POL", "0x10")>
    <InlineData("WDT_POH", "0x20")>
    <InlineData("WDT_SCI", "0x30")>
    Public Sub ModeEntriesMapToTheDriversModes(mode As String, code As String)
        Fill("5", "100", "0", mode)
        ' The stop click at the first tick ends the run at once; only the mode the start wrote
        ' matters.
        ClickStart(Sub(ms) form.BTN_WDTSTOP.PerformClick())
        ' The trailing line feed keeps a code from matching as the prefix of a longer value.
        Assert.Contains("WDT_MODE=" & code & vbLf, BoardText())
    End Sub

    <Theory>
    <InlineData("", "100", "0", "WDT_RESET", "タイムアウト値を入力してください")>
    <InlineData("1a", "100", "0", "WDT_RESET", "タイムアウト値は数値を入力してください")>
    <InlineData("0", "100", "0", "WDT_RESET", "タイムアウト値は1～255の範囲で設定してください")>
    <InlineData("256", "100", "0", "WDT_RESET", "タイムアウト値は1～255の範囲で設定してください")>
    <InlineData("5", "", "0", "WDT_RESET", "チック間隔値を入力してください")>
    <InlineData("5", "-100", "0", "WDT_RESET", "チック間隔値は正数値を入力してください")>
    <InlineData("5", "99999999999", "0", "WDT_RESET", "チック間隔値は正数値を入力してください")>
    <InlineData("5", "100", "", "WDT_RESET", "チック回数を入力してください")>
    <InlineData("5", "100", "-1", "WDT_RESET", "チック回数は正数値を入力してください")>
    <InlineData("5", "100", "0", "", "モードを指定してください")>
    Public Sub InputChecks(timeout As String, interval As String, count As String, mode As String, message As String)
        Fill(timeout, interval, count, mode)
        ' A plain click is enough, because a failed check is expected to return before any loop
        ' starts.
        form.BTN_WDTSTART.PerformClick()
        Assert.Equal(message, form.EDIT_RETURN.Text)
        Assert.True(form.BTN_WDTSTART.Enabled)
        ' A rejected input must leave the board stopped.
        Assert.Contains("WDT=stopped", BoardText())
    End Sub

    <Fact>
    Public Sub NoBoardShowsTheErrorCode()
        ' A second form is made so the board can be deleted after it is built but before it is
        ' shown.
        Using closed As New form1()
            IO.File.Delete(board)
            closed.Show()
            closed.EDIT_TIMEOUT.Text = "5"
            closed.EDIT_TICKINT.Text = "100"
            closed.EDIT_TICKCNT.Text = "0"
            closed.BTN_WDTSTART.PerformClick()
            ' The expected text names MT_SetWDT with code 9, so the failure is reported by the
            ' start click's call.
            Assert.Equal("MT_SetWDT Error Code : 9", closed.EDIT_RETURN.Text)
        End Using
    End Sub
End Class
