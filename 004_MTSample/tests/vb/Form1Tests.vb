Namespace MTSample
    Public Class Form1Tests
        Implements IDisposable

        Private ReadOnly board As String = IO.Path.GetTempFileName()
        Private ReadOnly form As Form1

        Public Sub New()
            ' Pinning the culture to invariant makes every formatted number below use "." as its
            ' decimal separator, so texts such as "3.312" and "25.34" match on any machine.
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
            ' The board file holds one KEY=value pair per line, each ending in a line feed. The
            ' readings asserted below follow from these values: THERM1=2534 is shown as "25.34",
            ' V33=3312 as "3.312" and DCIN=12000 as "12". No V12 key is written, which is why that
            ' label reads "N/A".
            IO.File.WriteAllText(board, String.Join(vbLf, "CPU=45", "MB=38", "FAN1=2400", "FAN2=2300", "V33=3312",
                "V5=5040", "V5SB=5020", "V1_5=1510", "SLED=3", "L1=1", "L2=9", "SW=0x01", "THERM1=2534",
                "THERM2=-150", "THERM3=2480", "DCIN=12000", "SYSERR=0x03",
                "EEPLOG=20 00 01 E2 40 2E E0 00 40 00 01 E2 50 00 00 00 50 00 00 00 00 00 00 00 20 00 00 00 01 C3 50 00 FF FF FF FF FF FF FF FF", "") & vbLf)
            ' The device library finds the board file through this variable. When the file is
            ' deleted or edited, the next call reflects that change.
            Environment.SetEnvironmentVariable("MTDLL_BOARD", board)
            form = New Form1()
            form.Show()
            ' The device is opened here so that every test starts with a handle that is already
            ' open.
            form.BTN_OPEN.PerformClick()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            form.Close()
            form.Dispose()
            IO.File.Delete(board)
        End Sub

        <Fact>
        Public Sub OpenAndClose()
            Assert.Equal("Function : MT_Open - TRUE", form.STC_RETURN.Text)
            form.BTN_CLOSE.PerformClick()
            Assert.Equal("Function : MT_Close - TRUE", form.STC_RETURN.Text)
            form.BTN_GET_TMP.PerformClick()
            ' Once the handle is closed, reads fail with error code 9 instead of returning values.
            Assert.Equal("Function : MT_GetTemp - FALSE" & Chr(13) & " Error Code : 9", form.STC_RETURN.Text)
        End Sub

        <Fact>
        Public Sub NoBoardShowsOpensErrorCode()
            ' With the board file gone, opening again fails with error code 2.
            IO.File.Delete(board)
            form.BTN_OPEN.PerformClick()
            Assert.Equal("Function : MT_Open - FALSE" & Chr(13) & " Error Code : 2", form.STC_RETURN.Text)
        End Sub

        <Fact>
        Public Sub ClosingTheWindowClosesTheDevice()
            ' The handle is read from a private field by reflection, because the form does not
            ' expose it.
            Dim hMT = CInt(form.GetType().GetField("g_hMT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
            form.Close()
            ' MT_Close returns False only when the handle has already been closed, which proves
            ' that closing the window released it.
            Assert.False(MT_Close(hMT))
        End Sub

        <Fact>
        Public Sub TemperatureAndFans()
            form.BTN_GET_TMP.PerformClick()
            form.BTN_GET_FAN.PerformClick()
            Assert.Equal({"45", "38", "2400", "2300"}, {form.STC_CPUTEMP.Text, form.STC_MBTEMP.Text, form.STC_FAN1.Text, form.STC_FAN2.Text})
        End Sub

        <Fact>
        Public Sub VoltagesInVoltsAndNAForAMissingRail()
            form.BTN_GET_VLT.PerformClick()
            Assert.Equal({"3.312", "5.04", "N/A", "5.02", "1.51"}, {form.STC_V33.Text, form.STC_V5.Text, form.STC_V12.Text, form.STC_V5SB.Text, form.STC_V15.Text})
        End Sub

        <Fact>
        Public Sub LedCodeNamesAndSetFromTheCombo()
            form.BTN_GET_LED.PerformClick()
            ' The raw codes SLED=3, L1=1 and L2=9 are expected to show as these names. Code 9 has
            ' no name and shows "---".
            Assert.Equal({"SLED_GREEN", "L1:SLED_BLINK1", "L2:---"}, {form.STC_SLED.Text, form.STC_LED1.Text, form.STC_LED2.Text})
            form.COMBO_LED.Text = "SLED_ON"
            form.BTN_SET_LED.PerformClick()
            form.BTN_GET_LED.PerformClick()
            Assert.Equal({"SLED_ON", "L1:SLED_ON", "L2:SLED_ON"}, {form.STC_SLED.Text, form.STC_LED1.Text, form.STC_LED2.Text})
            ' Setting an LED writes the new state back into the board file, where "SLED_ON"
            ' becomes SLED=255.
            Assert.Contains("SLED=255" & vbLf, IO.File.ReadAllText(board))
        End Sub

        <Fact>
        Public Sub SwitchThermistorsDcInputAndErrorFlag()
            form.BTN_GET_SW_STS.PerformClick()
            form.BTN_GET_THERMTMP.PerformClick()
            form.BTN_GET_DCIN.PerformClick()
            form.BTN_GET_ERROR.PerformClick()
            ' SW=0x01 shows as "Status:1" and THERM2=-150 as "-1.5". SYSERR=0x03 shows as "3" in
            ' decimal.
            Assert.Equal({"Status:1", "25.34", "-1.5", "24.8", "12", "3"}, {form.STC_SW_STS_RETURN.Text, form.STC_THERM1.Text,
                form.STC_THERM2.Text, form.STC_THERM3.Text, form.STC_DCINV.Text, form.STC_ERRVAL.Text})
        End Sub

        <Fact>
        Public Sub EepromLogRecordsAreDecoded()
            form.BTN_GET_LOG.PerformClick()
            ' Each ListView row is flattened into its subitem texts joined by "|", so one array
            ' comparison checks every column.
            Dim rows = form.LOG_LIST.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
            ' A value of &H8000 or more still fits, and an unused record of &HFF bytes has no event text.
            Assert.Equal({"1|123456|DCINV Error : 12", "2|123472|Heater ON Error", "3|N/A|Heater OFF Error", "4|1|DCINV Error : 50", "5|-1|"}, rows)
        End Sub

        ''' <summary>
        ''' The scan interval is set to 0.1 so alarms arrive quickly. FAN2's threshold defaults to
        ''' 1100, which is below the board's 2300, so only the CPU threshold can trigger unless a
        ''' caller lowers it.
        ''' </summary>
        Private Sub StartMonitoring(cpuTh1 As String, Optional fan2Th As String = "1100")
            form.EDIT_HMSCAN.Text = "0.1"
            form.EDIT_CPUTH1.Text = cpuTh1
            form.EDIT_FAN2TH.Text = fan2Th
            form.BTN_MONSTART.PerformClick()
            Assert.Equal("Function : MT_StartMonitoringEx - TRUE", form.STC_RETURN.Text)
        End Sub

        <Fact>
        Public Sub MonitoringLabelsFollowTheStatusMessages()
            StartMonitoring("60")
            ' Waiting is needed because monitoring updates the labels asynchronously. The result
            ' of WaitFor is asserted so that a timeout fails the test.
            Assert.True(MessageBoxes.WaitFor(Function() form.STC_MON_FAN2.Text = "2300"))
            Assert.Equal({"45", "38", "2400"}, {form.STC_MON_CPU.Text, form.STC_MON_MB.Text, form.STC_MON_FAN1.Text})
            form.BTN_MONSTOP.PerformClick()
            ' The success text for a stop begins with a space. A second stop fails with error code
            ' 3 because monitoring is no longer running.
            Assert.Equal(" Function : MT_StopMonitoring - TRUE", form.STC_RETURN.Text)
            form.BTN_MONSTOP.PerformClick()
            Assert.Equal("Function : MT_StopMonitoring - FALSE" & Chr(13) & " Error Code : 3", form.STC_RETURN.Text)
        End Sub

        ''' <summary>
        ''' The message-box dialog option is turned on and boxes are captured while monitoring runs.
        ''' Monitoring stops after the first box, and that box's text is returned. If no box
        ''' arrives, the result is Nothing and the caller's assertion fails.
        ''' </summary>
        Private Function FirstAlarm() As String
            form.CHK_MSGDLG.Checked = True
            Using boxes As New MessageBoxes()
                MessageBoxes.WaitFor(Function() boxes.Texts.Count > 0)
                form.BTN_MONSTOP.PerformClick()
                Return boxes.Texts.FirstOrDefault()
            End Using
        End Function

        <Fact>
        Public Sub ThresholdAlarmsAreListed()
            ' CPU 45 exceeds threshold 40, and FAN2 2300 is below 2400, so both alarms appear
            ' together in one message.
            StartMonitoring("40", "2400")
            Assert.Equal("CPU TEMP exceeded threshold1" & Chr(13) & "FAN2 speed is under threshold", FirstAlarm())
        End Sub

        <Fact>
        Public Sub SimulatedSmartAlarmIsShown()
            ' The simulation keys added here override the live readings. SIM_CPU=50 replaces the
            ' board's 45 in the monitor label.
            IO.File.AppendAllText(board, "SIM_ALARM=1" & vbLf & "SIM_CPU=50" & vbLf & "SIM_MB=40" & vbLf & "SIM_STATUS=0x2080" & vbLf)
            StartMonitoring("60")
            Assert.Equal(Chr(13) & "SMART is under threshold" & Chr(13) & " attribute name:Raw Read Error Rate" & Chr(13) & " attribute name:Spin Retry Count", FirstAlarm())
            Assert.Equal("50", form.STC_MON_CPU.Text)
        End Sub

        ''' <summary>
        ''' The thermistor case sets an upper limit of 20 against THERM1's 25.34. The DC case sets
        ''' its lower limit to 13000, which is above DCIN's 12000.
        ''' </summary>
        <Theory>
        <InlineData(True, "20", "0", "Thermister Temperature" & vbCr & "Over the upper threshold")>
        <InlineData(False, "20000", "13000", "DC Input Voltage" & vbCr & "Under the lower threshold")>
        Public Sub DeviceEventsEndInWndProcsMessage(therm As Boolean, upper As String, lower As String, message As String)
            form.CHK_THERM.Checked = therm
            form.CHK_EVTDCIN.Checked = Not therm
            form.EDIT_T1UTH.Text = upper
            form.EDIT_DCINUTH.Text = upper
            form.EDIT_DCINLTH.Text = lower
            form.CHK_EVTMSG.Checked = True
            Using boxes As New MessageBoxes()
                form.BTN_SETEVT.PerformClick()
                MessageBoxes.WaitFor(Function() boxes.Texts.Count > 0)
                ' Both events are disabled and applied again before the capture ends, so exactly
                ' one message is expected.
                form.CHK_THERM.Checked = False
                form.CHK_EVTDCIN.Checked = False
                form.BTN_SETEVT.PerformClick()
                Assert.Equal({message}, boxes.Texts)
            End Using
        End Sub
    End Class
End Namespace
