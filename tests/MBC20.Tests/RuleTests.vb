''' <summary>
''' The rules, branches and error paths that the jobs rest on.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' Disconnecting first makes the Connect click try to open a port again. /dev/ttyUSB9 is not
    ''' DrivePort, so opening it fails, and the window must log the failure and show itself
    ''' disconnected.
    ''' </summary>
    <Fact>
    Public Sub ConnectToAMissingPortLogsTheFailureAndStaysDisconnected()
        OnUi(Sub()
                 Window.DisconnectBtn.PerformClick()
                 Window.port.PortName = "/dev/ttyUSB9"
                 Window.ConnectBtn.PerformClick()
                 ' LastLog drops the time-stamp prefix up to "] ", so the check sees the message
                 ' from its first word.
                 Assert.StartsWith("Failed to connect to /dev/ttyUSB9", LastLog())
                 Assert.False(connected)
                 Assert.Equal("Disconnected", Window.ConnectionStatus.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub LogMarksOnlyAGapOfMoreThan15Seconds()
        OnUi(Sub()
                 PrintLog("first")
                 ' With savedTime set 47.9 seconds back, the next PrintLog puts an idle line just
                 ' before its own entry. The 47.9 seconds are shown as 47, so whole seconds are
                 ' kept and the fraction is dropped.
                 savedTime = DateTime.Now.AddSeconds(-47.9)
                 PrintLog("after a long gap")
                 Assert.Equal("-- Idle for 47 Sec --", LogLines()(LogLines().Length - 2))
                 ' A 14-second gap adds no idle line, so the line before the newest entry is still
                 ' the previous entry.
                 savedTime = DateTime.Now.AddSeconds(-14)
                 PrintLog("after a short gap")
                 Assert.EndsWith("] after a long gap", LogLines()(LogLines().Length - 2))
             End Sub)
    End Sub

    <Fact>
    Public Sub EncoderRatioIsRecalculatedOnlyWhileConnected()
        OnUi(Sub()
                 Connect()
                 Window.StepsPerRevBox.Text = "200"
                 ' Checking Microstep1 first makes the check of Microstep8 a real change. Its
                 ' handler then runs with 200 steps per revolution and 8 microsteps before the
                 ' encoder lines are typed.
                 Window.Microstep1Radio.Checked = True
                 Window.Microstep8Radio.Checked = True
                 Window.EncLinesBox.Text = "1000"
                 Assert.Equal("Motor Ratio: 2.5", Window.MotorRatioCalcLbl.Text)
                 ' After disconnecting, changing the encoder lines to 2000 leaves the label at
                 ' 2.5, which shows the ratio is only recalculated while connected.
                 Window.DisconnectBtn.PerformClick()
                 Window.EncLinesBox.Text = "2000"
                 Assert.Equal("Motor Ratio: 2.5", Window.MotorRatioCalcLbl.Text)
                 ' Every test drives the same window, so the test reconnects and puts the encoder
                 ' lines back to 1000 for the tests that follow.
                 Connect()
                 Window.EncLinesBox.Text = "1000"
             End Sub)
    End Sub

    <Fact>
    Public Sub StepsAreLeftAloneWhileLeadPitchIsZero()
        OnUi(Sub()
                 Window.MmRadio.Checked = True
                 Window.StepsPerRevBox.Text = "200"
                 Window.LeadPitchBox.Text = "4"
                 Window.DistanceBox.Text = "2"
                 ' The steps label shows 2 / 4 × 200 = 100 for a distance of 2, a lead pitch of 4
                 ' and 200 steps per revolution.
                 Assert.Equal("Steps: 100", Window.StepsCalcLbl.Text)
                 ' With the pitch at 0, a new distance of 8 leaves the label at 100: the
                 ' calculation is skipped rather than dividing by zero.
                 Window.LeadPitchBox.Text = "0"
                 Window.DistanceBox.Text = "8"
                 Assert.Equal("Steps: 100", Window.StepsCalcLbl.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub VerifyReadsEachSystemFlagBitOnItsOwn()
        OnUi(Sub()
                 Connect()
                 Window.CurOffRadio.Checked = True
                 Window.SoftRadio.PerformClick()
                 Window.AutostartOnRadio.PerformClick()
                 ' Home-on-startup is turned on and then off again, so Verify must show the later
                 ' state, without disturbing the soft-limit, autostart and zero-encoder radios set
                 ' around it.
                 Window.HomeEncStartupOnRadio.PerformClick()
                 Window.HomeEncStartupOffRadio.PerformClick()
                 Window.ZeroEncOffRadio.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Dim expected = {Window.SoftRadio, Window.AutostartOnRadio, Window.HomeEncStartupOffRadio, Window.ZeroEncOffRadio}
                 Assert.All(expected, Sub(r) Assert.True(r.Checked, r.Name))
                 Assert.Equal("Off", Window.MotorCurrentVal.Text)
                 ' Motor current is switched back on, so later tests start with it on.
                 Window.CurOnRadio.Checked = True
             End Sub)
    End Sub

    <Fact>
    Public Sub VerifyDescribesEachProfilesProgramCode()
        OnUi(Sub()
                 Connect()
                 ' Each entry pairs a profile button with an index in the command list and a
                 ' parameter. Index 4 with 2, index 3 with -50 and index 0 with 0 are read back
                 ' below as S2, Z-50 and .0.
                 Dim programs = {New With {.Profile = Window.P0SelectBtn, .Index = 4, .Value = "2"},
                                 New With {.Profile = Window.P1SelectBtn, .Index = 3, .Value = "-50"},
                                 New With {.Profile = Window.P2SelectBtn, .Index = 0, .Value = "0"}}
                 For Each program In programs
                     ' A profile is chosen on the menu tab and programmed on the program tab, so
                     ' the tab is switched before each step.
                     Window.MenuTabControl.SelectedTab = Window.MenuTab
                     program.Profile.PerformClick()
                     Window.MenuTabControl.SelectedTab = Window.ProgramTab
                     Window.ProgramCmdIn.SelectedIndex = program.Index
                     Window.ProgramParameterIn.Text = program.Value
                     Window.ProgramBtn.PerformClick()
                 Next
                 Window.MenuTabControl.SelectedTab = Window.MenuTab
                 Window.P0SelectBtn.PerformClick()
                 ' Clearing the top description line of every viewer means the text checked below
                 ' must have been written by Verify, not left over from programming.
                 For Each viewer In {Window.ProfileRegisterViewer0, Window.ProfileRegisterViewer1, Window.ProfileRegisterViewer2}
                     viewer.CmdExTop.Text = ""
                 Next
                 Window.VerifyParametersBtn.PerformClick()
                 Dim shown = Function(v As ProfileRegisterViewer) {v.CmdRegister.Text, v.CmdExTop.Text, v.CmdExMid.Text, v.CmdExBot.Text}
                 Assert.Equal({"S2", "Move the motor", "Counter-Clockwise", " "}, shown(Window.ProfileRegisterViewer0))
                 Assert.Equal({"Z-50", "Set Position to", "-50", "(Absolute)"}, shown(Window.ProfileRegisterViewer1))
                 Assert.Equal({".0", " ", "No command", "saved."}, shown(Window.ProfileRegisterViewer2))
                 ' Profile 0 was selected last, so the command type and parameter labels show its
                 ' S and 2.
                 Assert.Equal({"S", "2"}, {Window.CmdTypeLbl.Text, Window.CmdParamLbl.Text})
                 ' Profile 1 reset to nothing programmed ("_") is read after the programmed Profile 0.
                 Window.P1SelectBtn.PerformClick()
                 ' The reset click opens a modal message box that blocks until it is answered. The
                 ' answering timer is therefore started before the click and fires inside the
                 ' box's message loop.
                 AnswerNextMessageBox("Yes")
                 Window.ResetDefaultBtn.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 ' After the reset, Profile 1 holds "_", described as N/A with an empty middle
                 ' line.
                 Assert.Equal({"_", "N/A", "", "saved."}, shown(Window.ProfileRegisterViewer1))
             End Sub)
    End Sub

    <Fact>
    Public Sub VerifyLogsVerifiedAfterStartAndColoursTheCurrentBands()
        OnUi(Sub()
                 Connect()
                 ' The bands run 8 aqua, 16 green, 20 yellow and 21 red, so 20 is the highest
                 ' value shown yellow and 21 the lowest shown red.
                 For Each band In {New With {.Value = 8, .Colour = Color.Aqua}, New With {.Value = 16, .Colour = Color.Green},
                                   New With {.Value = 20, .Colour = Color.Yellow}, New With {.Value = 21, .Colour = Color.Red}}
                     Window.RunCurrentTrackBar.Value = band.Value
                     ' Setting Value in code does not raise the track bar's Scroll event, so
                     ' OnScroll is called to run the handler a user's drag would.
                     Raise(Window.RunCurrentTrackBar, "OnScroll", EventArgs.Empty)
                     Window.VerifyParametersBtn.PerformClick()
                     Assert.Equal(band.Colour, Window.RunCurrentIn.ForeColor)
                 Next
                 ' The log line from the last Verify carries the last value set, 21.
                 Assert.Contains(LogLines(), Function(l) l.EndsWith("Verified Run Current: 21"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ProgramFallsBackToNoCommandOutsideEachRange()
        OnUi(Sub()
                 Connect()
                 Window.MenuTabControl.SelectedTab = Window.ProgramTab
                 ' Each case gives the line sent as @, axis 0, I, a one-letter command code and
                 ' the parameter. A value out of range for its command is sent with "." for no
                 ' command and shown as N/A. The eight-digit 12345678 is refused where 9999999
                 ' passes, a lone "-" is no number, and 3 lies outside the 1 to 2 range of S.
                 Dim cases = {New With {.Index = 1, .Value = "12345678", .Sent = "@0I.12345678", .Top = "N/A"},
                              New With {.Index = 1, .Value = "9999999", .Sent = "@0IN9999999", .Top = "Travel"},
                              New With {.Index = 2, .Value = "-9999999", .Sent = "@0IP-9999999", .Top = "Travel to position"},
                              New With {.Index = 3, .Value = "-", .Sent = "@0I.-", .Top = "N/A"},
                              New With {.Index = 4, .Value = "3", .Sent = "@0I.3", .Top = "N/A"}}
                 For Each c In cases
                     Window.ProgramCmdIn.SelectedIndex = c.Index
                     Window.ProgramParameterIn.Text = c.Value
                     Dim mark = DriveMark()
                     Window.ProgramBtn.PerformClick()
                     Assert.Equal(c.Sent, SentSince(mark).First())
                     Assert.Equal(c.Top, Window.ProfileRegisterViewer0.CmdExTop.Text)
                 Next
                 Window.ProgramCmdIn.SelectedIndex = 4
                 ' Selecting index 4 shows S as the command type, together with its valid range.
                 Assert.Equal({"S", "Valid Range: 1(CW) - 2(CCW)"}, {Window.CmdTypeLbl.Text, Window.RangeVal.Text})
                 ' Leaving the menu tab selected restores the tab that Connect sets, for the next
                 ' test.
                 Window.MenuTabControl.SelectedTab = Window.MenuTab
             End Sub)
    End Sub

    <Fact>
    Public Sub NumberBoxesFilterTheirKeys()
        OnUi(Sub()
                 ' Nine digits still take another digit, but a tenth digit is refused, so the
                 ' speed box holds at most ten characters. Backspace (character 8) passes even
                 ' when the box is full, while a letter is refused.
                 Window.BaseSpeedIn.Text = "123456789"
                 Assert.True(Accepts(Window.BaseSpeedIn, "0"c))
                 Assert.False(Accepts(Window.BaseSpeedIn, "x"c))
                 Window.BaseSpeedIn.Text = "1234567890"
                 Assert.False(Accepts(Window.BaseSpeedIn, "1"c))
                 Assert.True(Accepts(Window.BaseSpeedIn, ChrW(8)))

                 Window.LeadPitchBox.Text = "12"
                 ' A decimal point is taken once: "12" accepts it, and "1.2" refuses a second one.
                 Assert.True(Accepts(Window.LeadPitchBox, "."c))
                 Window.LeadPitchBox.Text = "1.2"
                 Assert.False(Accepts(Window.LeadPitchBox, "."c))

                 Window.PositionIn.Text = "12"
                 ' The minus sign is accepted with the caret at position 0, the start of the text,
                 ' and refused with the caret at position 2.
                 Window.PositionIn.SelectionStart = 0
                 Assert.True(Accepts(Window.PositionIn, "-"c))
                 Window.PositionIn.SelectionStart = 2
                 Assert.False(Accepts(Window.PositionIn, "-"c))

                 ' "-12345678" already fills the program parameter box, so another digit is
                 ' refused. The step-count box refuses a minus, and the run-current box refuses
                 ' even backspace.
                 Window.ProgramParameterIn.Text = "-12345678"
                 Assert.False(Accepts(Window.ProgramParameterIn, "1"c))
                 Window.NumStepsIn.Text = "1"
                 Assert.False(Accepts(Window.NumStepsIn, "-"c))
                 Assert.False(Accepts(Window.RunCurrentIn, ChrW(8)))
             End Sub)
    End Sub

    <Fact>
    Public Sub AxisBoxesTakeTwoDigitsAtMost()
        OnUi(Sub()
                 ' Open clicks the menu item and returns the newest form of that type. Each dialog
                 ' is cancelled once checked, so it does not stay open over later tests.
                 Dim axisForm = Open(Of FrmAxis)(Window.SelectAxisToolStripMenuItem)
                 axisForm.AxisTextbox.Text = "1"
                 Assert.True(Accepts(axisForm.AxisTextbox, "2"c))
                 Assert.False(Accepts(axisForm.AxisTextbox, "a"c))
                 axisForm.AxisTextbox.Text = "12"
                 Assert.False(Accepts(axisForm.AxisTextbox, "3"c))
                 axisForm.CancelAxisBtn.PerformClick()
                 Dim define = Open(Of FrmDefineAxis)(Window.DefineAxisToolStripMenuItem)
                 define.DefAxisTextbox.Text = "12"
                 Assert.False(Accepts(define.DefAxisTextbox, "3"c))
                 define.CancelDefAxisBtn.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptySpeedIsSkippedWithAnErrorAndTheOthersAreSent()
        OnUi(Sub()
                 Connect()
                 ' The empty base speed is logged as an error, while the mid and max speeds are
                 ' still sent. Each is followed by its read-back query: L then VL, MS then VMS.
                 Window.BaseSpeedIn.Text = ""
                 Window.MidSpeedIn.Text = "1100"
                 Window.MaxSpeedIn.Text = "2100"
                 Dim mark = DriveMark()
                 Window.SetSpeedBtn.PerformClick()
                 Assert.Contains(LogLines(), Function(l) l.EndsWith("ERROR: Base Speed input is empty."))
                 ' SentSince waits up to two seconds for @0VMS to arrive, so the list is complete
                 ' once the drive has caught up.
                 Assert.Equal({"@0L1100", "@0VL", "@0MS2100", "@0VMS"}, SentSince(mark, "@0VMS"))
                 ' After the read-back, the max speed value label shows 2100.
                 Assert.Equal("2100", Window.MaxSpeedVal.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub MidSpeedZeroDisablesTheBaseRamps()
        OnUi(Sub()
                 ' A mid speed of 0 disables both the base acceleration and deceleration boxes,
                 ' and 1000 enables them again.
                 Window.MidSpeedIn.Text = "0"
                 Assert.False(Window.BaseAccelIn.Enabled Or Window.BaseDecelIn.Enabled)
                 Window.MidSpeedIn.Text = "1000"
                 Assert.True(Window.BaseAccelIn.Enabled And Window.BaseDecelIn.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub AnInvalidPositionShowsAMessageAndSendsNothing()
        OnUi(Sub()
                 Connect()
                 ' 2147483648 is one above Int32.MaxValue. The click must show exactly one message
                 ' box, which Answered counts.
                 Window.PositionIn.Text = "2147483648"
                 Dim mark = DriveMark()
                 Dim before = Answered
                 AnswerNextMessageBox("OK")
                 Window.GoToPositionBtn.PerformClick()
                 Assert.Equal(before + 1, Answered)
                 ' Read Position sends @0VZ and @0VEP. Since these are the only lines after the
                 ' mark, Go To Position sent nothing.
                 Window.ReadPosBtn.PerformClick()
                 Assert.Equal({"@0VZ", "@0VEP"}, SentSince(mark))
             End Sub)
    End Sub

    <Fact>
    Public Sub AnsweringNoCancelsBothResets()
        OnUi(Sub()
                 Connect()
                 Dim mark = DriveMark()
                 ' Each answer is armed just before its reset click, because one timer answers one
                 ' box and then stops.
                 AnswerNextMessageBox("No")
                 Window.ResetDefaultBtn.PerformClick()
                 Assert.Equal("Soft Reset Canceled.", LastLog())
                 AnswerNextMessageBox("No")
                 Window.FactoryResetbtn.PerformClick()
                 Assert.Equal("Factory Reset Canceled.", LastLog())
                 Window.ReadPosBtn.PerformClick()
                 ' Only the read-position queries follow the mark, so neither cancelled reset
                 ' reached the drive.
                 Assert.Equal({"@0VZ", "@0VEP"}, SentSince(mark))
             End Sub)
    End Sub
End Class
