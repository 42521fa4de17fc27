''' <summary>
''' Tests Form1 against a temporary board file. Before each test the constructor writes the file
''' with CPU=40, MB=35 and SIM_ALARM=0, and points MTDLL_BOARD at it. Open is called inside each
''' test, so a test can change the board first. The tests find controls by name, type values, click
''' buttons, and then re-read the file to check what the form wrote. Dispose closes the form if one
''' was opened and deletes the file.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly board As String = IO.Path.GetTempFileName()
    Private form As Form1

    Public Sub New()
        IO.File.WriteAllText(board, "CPU=40" & vbLf & "MB=35" & vbLf & "SIM_ALARM=0" & vbLf)
        ' The variable is process-wide, so each test instance repoints it to its own temp file
        ' before any form is created.
        Environment.SetEnvironmentVariable("MTDLL_BOARD", board)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' form stays Nothing in tests that never call Open.
        If form IsNot Nothing Then form.Dispose()
        IO.File.Delete(board)
    End Sub

    Private Function Open() As Form1
        form = New Form1()
        form.Show()
        Return form
    End Function

    Private Function Ctl(Of T As Control)(name As String) As T
        ' Passing True searches nested containers as well. A name with no match makes the (0)
        ' index throw.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Function BoardText() As String
        ' The file is read again on every call, so each assert sees the latest write.
        Return IO.File.ReadAllText(board)
    End Function

    <Fact>
    Public Sub WindowOpensWithZeros()
        Open()
        For Each name In {"TextBox_CPU", "TextBox_MB", "TextBox_FAN1", "TextBox_FAN2"}
            ' The boxes are expected to start at 0 even though the board holds 40 and 35.
            Assert.Equal("0", Ctl(Of TextBox)(name).Text)
        Next
    End Sub

    <Fact>
    Public Sub StartSimulatesTheAlarmAndStopClearsIt()
        Open()
        Ctl(Of TextBox)("TextBox_CPU").Text = "90"
        Ctl(Of TextBox)("TextBox_MB").Text = "80"
        Ctl(Of CheckBox)("CheckBox_RRR").Checked = True
        Ctl(Of CheckBox)("CheckBox_SRC").Checked = True
        Ctl(Of Button)("Button_START").PerformClick()
        Assert.Contains("SIM_ALARM=1", BoardText())
        Assert.Contains("SIM_CPU=90", BoardText())
        Assert.Contains("SIM_MB=80", BoardText())
        ' 0x2080 is 0x80 for RRR, as the next test shows, plus 0x2000 for SRC.
        Assert.Contains("SIM_STATUS=0x2080", BoardText())
        Assert.False(Ctl(Of Button)("Button_START").Enabled)
        Assert.True(Ctl(Of Button)("Button_STOP").Enabled)

        Ctl(Of Button)("Button_STOP").PerformClick()
        Assert.Contains("SIM_ALARM=0", BoardText())
        Assert.True(Ctl(Of Button)("Button_START").Enabled)
        Assert.False(Ctl(Of Button)("Button_STOP").Enabled)
    End Sub

    <Fact>
    Public Sub SmartBitsAreSetAndClearedByTheirOwnBoxes()
        Open()
        Ctl(Of CheckBox)("CheckBox_TP").Checked = True
        Ctl(Of CheckBox)("CheckBox_SER").Checked = True
        Ctl(Of Button)("Button_START").PerformClick()
        Assert.Contains("SIM_STATUS=0x900", BoardText())
        Ctl(Of Button)("Button_STOP").PerformClick()
        ' RRR alone: the first branch assigns, so earlier bits do not stay.
        Ctl(Of CheckBox)("CheckBox_TP").Checked = False
        Ctl(Of CheckBox)("CheckBox_SER").Checked = False
        Ctl(Of CheckBox)("CheckBox_RRR").Checked = True
        Ctl(Of Button)("Button_START").PerformClick()
        ' The trailing line feed pins the exact value, so 0x800 or 0x880 would not match as a
        ' substring.
        Assert.Contains("SIM_STATUS=0x80" & vbLf, BoardText())
    End Sub

    <Theory>
    <InlineData("", "0", "Input CPU temp value")>
    <InlineData("0", "", "Input MB temp value")>
    <InlineData("4a", "0", "Input numerical value")>
    <InlineData("0", "-1", "Input numerical value")>
    <InlineData("256", "0", "Input from 1 to 255")>
    <InlineData("99999", "0", "Input from 1 to 255")>
    Public Sub InputChecksShowTheirBoxes(cpu As String, mb As String, message As String)
        Open()
        Ctl(Of TextBox)("TextBox_CPU").Text = cpu
        Ctl(Of TextBox)("TextBox_MB").Text = mb
        ' Boxes are collected only while this Using block is open. Comparing to a one-item array
        ' means exactly one box appeared.
        Using boxes As New MessageBoxes()
            Ctl(Of Button)("Button_START").PerformClick()
            Assert.Equal({message}, boxes.Texts)
        End Using
        Assert.True(Ctl(Of Button)("Button_START").Enabled)
        ' A failed check must leave the alarm as the constructor wrote it.
        Assert.Contains("SIM_ALARM=0", BoardText())
    End Sub

    <Fact>
    Public Sub NoBoardShowsOpensErrorCode()
        ' The board is gone before the form opens, so the one expected box names MT_Open with code
        ' 2.
        IO.File.Delete(board)
        Using boxes As New MessageBoxes()
            Open()
            Assert.Equal({"MT_Open Error Code : 2"}, boxes.Texts)
        End Using
    End Sub
End Class
