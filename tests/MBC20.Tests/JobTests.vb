''' <summary>
''' One test for each job the program offers, through its own window and the stand-in drive.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub ConnectReadsEveryDriveSettingAndDisconnectClosesThePort()
        OnUi(Sub()
                 ' Disconnecting first means Connect starts from a closed port, whatever state an
                 ' earlier test left the shared window in.
                 Window.DisconnectBtn.PerformClick()
                 Assert.False(Window.port.IsOpen)
                 Assert.Equal("Disconnected", Window.ConnectionStatus.Text)
                 MBC20.startup = True
                 ' The mark is taken before the click, so the lines checked below are only those
                 ' the connect produced.
                 Dim mark = DriveMark()
                 Window.port.PortName = DrivePort
                 Window.ConnectBtn.PerformClick()
                 Assert.True(Window.port.IsOpen)
                 Assert.Equal("Connected", Window.ConnectionStatus.Text)
                 Assert.Equal(DrivePort, Window.ComPortStatus.Text)
                 ' The drive answers "@" with its saved flag, "1" or "0". So "@0@" being the first
                 ' line sent shows that connecting asks about the save state before it reads any
                 ' setting.
                 Assert.Equal("@0@", SentSince(mark).First())
                 Assert.Contains(LogLines(), Function(l) l.EndsWith("Loaded Max Speed: " & Window.MaxSpeedVal.Text))
                 ' Settings come back from the drive's V queries as plain decimal text, hence the
                 ' digit-only patterns, whatever values earlier tests stored.
                 Assert.Matches("^\d+$", Window.MaxSpeedVal.Text)
                 Assert.Matches("^\d+$", Window.WindowVal.Text)
                 Assert.Equal("Succesfully Verified Parameters.", LastLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub ComPortSettingsListsThePortsAndSelectRenamesThePort()
        OnUi(Sub()
                 Window.DisconnectBtn.PerformClick()
                 ' A name other than DrivePort makes the rename below observable.
                 Window.port.PortName = "/dev/ttyS0"
                 Dim settings = Open(Of FrmComPortSetting)(Window.ComPortToolStripMenuItem)
                 Assert.Contains(DrivePort, settings.ComList.Items.Cast(Of String)())
                 settings.ComList.SelectedItem = DrivePort
                 settings.SelectComBtn.PerformClick()
                 Assert.Equal(DrivePort, Window.port.PortName)
                 Assert.Equal(DrivePort, Window.ComPortStatus.Text)

                 settings = Open(Of FrmComPortSetting)(Window.ComPortToolStripMenuItem)
                 ' With nothing selected, the click keeps the earlier port name but still closes
                 ' the form.
                 settings.ComList.SelectedItem = Nothing
                 settings.SelectComBtn.PerformClick()
                 Assert.Equal(DrivePort, Window.port.PortName)
                 Assert.False(settings.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub SelectAxisSetsTheAddressOfEveryCommand()
        OnUi(Sub()
                 Connect()
                 Dim axisForm = Open(Of FrmAxis)(Window.SelectAxisToolStripMenuItem)
                 axisForm.AxisTextbox.Text = "5"
                 axisForm.ConfirmAxisBtn.PerformClick()
                 Assert.Equal("Axis: 5", Window.AxisStatus.Text)
                 Dim mark = DriveMark()
                 Window.VerifyParametersBtn.PerformClick()
                 ' The drive answers only lines whose address equals its own, still 0. Every
                 ' "@5V…" query therefore goes unanswered, and Verify reports failure even though
                 ' the port is open.
                 Assert.Equal("Failed to Verify Parameters. Please try again.", LastLog())
                 Assert.StartsWith("@5V", SentSince(mark).First())

                 axisForm = Open(Of FrmAxis)(Window.SelectAxisToolStripMenuItem)
                 ' Going back to axis 0 lets the rest of this test, and the tests after it, reach
                 ' the drive again.
                 axisForm.AxisTextbox.Text = "0"
                 axisForm.ConfirmAxisBtn.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal("Succesfully Verified Parameters.", LastLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub DefineAxisGivesTheDriveANewAddressAndUsesIt()
        OnUi(Sub()
                 Connect()
                 Dim mark = DriveMark()
                 Dim define = Open(Of FrmDefineAxis)(Window.DefineAxisToolStripMenuItem)
                 define.DefAxisTextbox.Text = "7"
                 define.ConfirmDefAxisBtn.PerformClick()
                 ' The drive takes "~7" as its new address and sends no reply. The program must
                 ' then address it as 7, or the Verify below would get no answers and fail.
                 Assert.Equal("@0~7", SentSince(mark, "@0~7").Last())
                 Assert.Equal("Axis: 7", Window.AxisStatus.Text)
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal("Succesfully Verified Parameters.", LastLog())

                 define = Open(Of FrmDefineAxis)(Window.DefineAxisToolStripMenuItem)
                 ' Readdressing to 0 returns the drive to the address the other tests use. The
                 ' Verify confirms that the program and the drive agree again.
                 define.DefAxisTextbox.Text = "0"
                 define.ConfirmDefAxisBtn.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal("Succesfully Verified Parameters.", LastLog())

                 ' An empty box sends no new address and keeps the one in use.
                 define = Open(Of FrmDefineAxis)(Window.DefineAxisToolStripMenuItem)
                 define.DefAxisTextbox.Text = ""
                 ' The mark is taken after the box is emptied and before the click, so anything
                 ' the confirm sent would come first.
                 mark = DriveMark()
                 define.ConfirmDefAxisBtn.PerformClick()
                 define.CancelDefAxisBtn.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal("Axis: 0", Window.AxisStatus.Text)
                 ' The first line after the mark is a V query still addressed to 0. So confirming
                 ' an empty box sent no "~" line ahead of it.
                 Assert.StartsWith("@0V", SentSince(mark).First())
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheLogoAndTheManualShipsWithTheProgram()
        OnUi(Sub()
                 Dim about = Open(Of FrmAbout)(Window.AboutToolStripMenuItem)
                 Assert.True(about.Visible)
                 ' A non-null image shows the form loaded its logo when opened.
                 Assert.NotNull(about.LogoPictureBox.Image)
                 about.Close()
             End Sub)
        ' The manual is looked for beside the built assembly, so the build has to copy it to the
        ' output folder. The check reads only the disk and runs after the window work is done.
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(GetType(FrmMain).Assembly.Location), "UserManual.txt")))
    End Sub

    <Fact>
    Public Sub VoltageCalculatorGivesBackEmfSupplyVoltageAndMicrostepSpeed()
        OnUi(Sub()
                 Connect()
                 Window.StepsPerRevBox.Text = "200"
                 Window.RunCurrentTrackBar.Value = 15
                 Dim calc = Open(Of FrmMotorParameters)(Window.MotorParametersToolStripMenuItem)
                 ' The calculator fills its steps-per-revolution field from the main window's
                 ' StepsPerRevBox when it opens.
                 Assert.Equal("200", calc.SPRIn.Text)
                 calc.HoldingTorqueIn.Text = "0.5"
                 calc.RMSCurIn.Text = "2"
                 calc.CoilResIn.Text = "1.5"
                 calc.DesSpdRPMIn.Text = "600"
                 calc.CalcVoltageBtn.PerformClick()
                 ' For 0.5 holding torque, 2 A RMS, 1.5 ohm coil and 600 rpm, the three outputs
                 ' are compared to three decimal places.
                 Assert.Equal(7.854, CDbl(calc.BEMFIn.Text), 3)
                 Assert.Equal(9.431, CDbl(calc.ReqVoltageIn.Text), 3)
                 Assert.Equal(25.781, CDbl(calc.DesSpdustepsIn.Text), 3)
                 calc.HoldingTorqueIn.Text = ""
                 Dim before = Answered
                 AnswerNextMessageBox("OK")
                 calc.CalcVoltageBtn.PerformClick()
                 ' An empty holding torque stops the calculation with a message box. Answered
                 ' rising by exactly one shows that one box was raised and answered with OK.
                 Assert.Equal(before + 1, Answered)
                 calc.Close()
                 ' Before the drive is read, its labels show "N/A".
                 Window.MaxSpeedVal.Text = "N/A"
                 calc = Open(Of FrmMotorParameters)(Window.MotorParametersToolStripMenuItem)
                 ' With a non-numeric max speed label, the microstep speed shows 0. The earlier
                 ' 25.781 therefore depends on the max speed read from the drive.
                 Assert.Equal("0", calc.DesSpdustepsIn.Text)
                 calc.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub SetSpeedAccelerationAndDecelerationShowTheValuesReadBack()
        OnUi(Sub()
                 Connect()
                 Dim boxes = {Window.BaseSpeedIn, Window.MidSpeedIn, Window.MaxSpeedIn, Window.BaseAccelIn, Window.MaxAccelIn, Window.BaseDecelIn, Window.MaxDecelIn}
                 Dim values = {"500", "1000", "2000", "300", "400", "350", "450"}
                 For i = 0 To boxes.Length - 1
                     ' Every value differs from the others, so each label can only match its own
                     ' box.
                     boxes(i).Text = values(i)
                 Next
                 Window.SetSpeedBtn.PerformClick()
                 Window.SetAccelBtn.PerformClick()
                 Window.SetDecelBtn.PerformClick()
                 Dim shown = {Window.BaseSpeedVal, Window.MidSpeedVal, Window.MaxSpeedVal, Window.BaseAccelerationVal, Window.MaxAccelerationVal, Window.BaseDecelerationVal, Window.MaxDecelerationVal}
                 ' The labels already show the values after the three Set clicks, before any
                 ' Verify.
                 Assert.Equal(values, shown.Select(Function(l) l.Text))
                 Window.VerifyParametersBtn.PerformClick()
                 ' Verify reads each setting back with a V query. The drive's SetValue stores any
                 ' listed mnemonic in the selected profile, so the same seven values return.
                 Assert.Equal(values, shown.Select(Function(l) l.Text))
             End Sub)
    End Sub

    <Fact>
    Public Sub RunAndHoldCurrentBarsSetTheDriveAndShowAmps()
        OnUi(Sub()
                 Connect()
                 Window.RunCurrentTrackBar.Value = 12
                 ' Setting Value from code raises no Scroll event, so OnScroll is raised by hand
                 ' the way a drag would raise it.
                 Raise(Window.RunCurrentTrackBar, "OnScroll", EventArgs.Empty)
                 Window.HoldCurrentTrackBar.Value = 7
                 Raise(Window.HoldCurrentTrackBar, "OnScroll", EventArgs.Empty)
                 ' Both amp labels carry two decimals and an "A" suffix.
                 Assert.Equal("0.81A", Window.RunCurrentAmps.Text)
                 Assert.Equal("0.50A", Window.HoldCurrentAmps.Text)
                 Assert.Equal(Color.Green, Window.RunCurrentIn.ForeColor)
                 Assert.Equal(Color.Aqua, Window.HoldCurrentIn.ForeColor)
                 ' A cleared box leaves the amps as they were.
                 Window.RunCurrentIn.Text = ""
                 Window.HoldCurrentIn.Text = ""
                 Assert.Equal({"0.81A", "0.50A"}, {Window.RunCurrentAmps.Text, Window.HoldCurrentAmps.Text})
                 Window.DisconnectBtn.PerformClick()
                 ' Leaving the cleared boxes happens while disconnected, so it must neither fail
                 ' nor reach the drive.
                 Raise(Window.RunCurrentIn, "OnLeave", EventArgs.Empty)
                 Raise(Window.HoldCurrentIn, "OnLeave", EventArgs.Empty)
                 Connect()
                 Window.RunCurrentTrackBar.Value = 0
                 Window.HoldCurrentTrackBar.Value = 0
                 Window.VerifyParametersBtn.PerformClick()
                 ' The bars are zeroed only in the window. Verify brings back 12 and 7, which
                 ' shows the drive kept the values set by scrolling.
                 Assert.Equal({12, 7}, {Window.RunCurrentTrackBar.Value, Window.HoldCurrentTrackBar.Value})
             End Sub)
    End Sub

    <Fact>
    Public Sub MicrostepMotorCurrentAndDirectionGoToTheDrive()
        OnUi(Sub()
                 Connect()
                 Window.EncLinesBox.Text = "1000"
                 Window.StepsPerRevBox.Text = "200"
                 Window.Microstep1Radio.Checked = True
                 ' Checking 1 first makes the check of 16 a real change, since setting Checked to
                 ' the value it already has raises no CheckedChanged. The same holds for the
                 ' current and direction pairs below. The ratio 1.25 equals 1000 encoder lines × 4
                 ' over 200 steps × 16 microsteps, that is, 4000 / 3200.
                 Window.Microstep16Radio.Checked = True
                 Assert.Equal("Motor Ratio: 1.25", Window.MotorRatioCalcLbl.Text)
                 Window.CurOnRadio.Checked = True
                 Window.CurOffRadio.Checked = True
                 Assert.Equal("Freewheel", Window.MotorStatusTS.Text)
                 Window.DirForwardRadio.Checked = True
                 Window.DirBackwardRadio.Checked = True
                 ' Clearing the label means only Verify can fill it again.
                 Window.MicrostepVal.Text = ""
                 Window.VerifyParametersBtn.PerformClick()
                 ' The drive keeps "/" as 16, T as 0 and D as 0 after the last clicks. Verify
                 ' shows these as 16, Off and CCW.
                 Assert.Equal({"16", "Off", "CCW"}, {Window.MicrostepVal.Text, Window.MotorCurrentVal.Text, Window.DirectionVal.Text})
                 Assert.True(Window.Microstep16Radio.Checked)
                 Window.CurOnRadio.Checked = True
                 Window.DirForwardRadio.Checked = True
                 ' Current on and forward store T as 1 and D as 1 in the drive, read back as On
                 ' and CW.
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal({"On", "CW"}, {Window.MotorCurrentVal.Text, Window.DirectionVal.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub SlewHardStopAndSoftStopAreSent()
        OnUi(Sub()
                 Connect()
                 Dim mark = DriveMark()
                 Window.SlewBtn.PerformClick()
                 ' The drive accepts S, "." and "," silently, so only the status bar shows the
                 ' effect of each click.
                 Assert.Equal("Running", Window.MotorStatusTS.Text)
                 Window.HardStopBtn.PerformClick()
                 Window.SoftStopBtn.PerformClick()
                 Assert.Equal("Brake", Window.MotorStatusTS.Text)
                 ' The three lines appear in click order: slew, hard stop, soft stop.
                 Assert.Equal({"@0S", "@0.", "@0,"}, SentSince(mark, "@0,"))
             End Sub)
    End Sub

    <Fact>
    Public Sub PositionCommandsMoveTheDriveAndReadPositionShowsIt()
        OnUi(Sub()
                 Connect()
                 Window.SetPositionIn.Text = "100"
                 Window.SetPositionBtn.PerformClick()
                 ' In the drive, "Z" sets the position directly, with no move and no encoder
                 ' change.
                 Assert.Equal("100", Window.PositionVal.Text)
                 Window.PositionIn.Text = "1200"
                 ' The drive keeps a target from P and, on GP, moves by target − position. Here
                 ' that is 1200 − 100 = 1100, landing on 1200, and the encoder moves by the same
                 ' 1100.
                 Window.GoToPositionBtn.PerformClick()
                 Window.ReadPosBtn.PerformClick()
                 Assert.Equal("1200", Window.PositionVal.Text)
                 ' The encoder is never zeroed in this test, so its value is read as a base
                 ' instead of assumed.
                 Dim encoder = CLng(Window.EncPositionVal.Text)

                 Window.DirForwardRadio.Checked = True
                 Window.NumStepsIn.Text = "300"
                 ' GN moves by N in direction D: forward, +300, so 1200 becomes 1500 and the
                 ' encoder becomes base + 300.
                 Window.GoNumStepsBtn.PerformClick()
                 Window.ReadPosBtn.PerformClick()
                 Assert.Equal({"1500", CStr(encoder + 300)}, {Window.PositionVal.Text, Window.EncPositionVal.Text})

                 Window.Microstep2Radio.Checked = True
                 Window.RevolutionsIn.Text = "2"
                 ' In the drive, only EO moves by revolutions, as revolutions × 200 × microstep.
                 ' With 2 revolutions and microstep 2 that is 2 × 200 × 2 = 800, so 1500 becomes
                 ' 2300.
                 Window.GoNumOfRevBtn.PerformClick()
                 Window.NumStepsIn.Text = "50"
                 Window.SetNumOfStepsBtn.PerformClick()
                 Assert.Equal("50", Window.NumStepsIn.Text)
                 Window.ReadPosBtn.PerformClick()
                 ' Setting N to 50 only stores it, so the position stays at 2300.
                 Assert.Equal("2300", Window.PositionVal.Text)

                 ' Each of the drive's three home commands moves by −position, which lands on 0
                 ' from anywhere.
                 Window.HomeBtn.PerformClick()
                 Window.ReadPosBtn.PerformClick()
                 Assert.Equal("0", Window.PositionVal.Text)
                 Dim mark = DriveMark()
                 Window.ZeroHomeBtn.PerformClick()
                 Window.SoftHomeBtn.PerformClick()
                 ' Zero home and soft home go out as H0 and H2, in click order.
                 Assert.Equal({"@0H0", "@0H2"}, SentSince(mark, "@0H2"))
             End Sub)
    End Sub

    <Fact>
    Public Sub EncoderSettingsAreReadBackAndResetFollowsTheTwoBoxes()
        OnUi(Sub()
                 Connect()
                 Window.MotorRatioIn.Text = "2.5"
                 Window.EncDelayIn.Text = "20"
                 Window.EncRetriesIn.Text = "4"
                 Window.EncWindowIn.Text = "15"
                 Window.MotorRatioBtn.PerformClick()
                 Window.EncDelayBtn.PerformClick()
                 Window.EncRetriesBtn.PerformClick()
                 Window.EncWindowBtn.PerformClick()
                 Window.EncAutoOnRadio.PerformClick()
                 ' Each Set click reaches the drive before this single Verify reads all five back.
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal({"2.5", "20", "4", "15", "Enabled"}, {Window.MotorRatioVal.Text, Window.DelayVal.Text, Window.RetriesVal.Text, Window.WindowVal.Text, Window.AutoCorrectVal.Text})
                 Window.EncAutoOffRadio.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal("Disabled", Window.AutoCorrectVal.Text)

                 Window.PositionIn.Text = "400"
                 ' Going to 400 moves both the position and the encoder, so each reset below has
                 ' something to clear.
                 Window.GoToPositionBtn.PerformClick()
                 Window.EncHomeCheckBox.Checked = True
                 Window.PositionCheckBox.Checked = False
                 Window.EncoderResetBtn.PerformClick()
                 Window.ReadPosBtn.PerformClick()
                 ' With only the encoder box ticked, the position stays at 400 while the encoder
                 ' reads 0. The drive zeroes the encoder on every ET, but zeroes the position only
                 ' when bit 1 of its argument is set.
                 Assert.Equal({"400", "0"}, {Window.PositionVal.Text, Window.EncPositionVal.Text})
                 Window.PositionCheckBox.Checked = True
                 Dim mark = DriveMark()
                 Window.EncoderResetBtn.PerformClick()
                 Window.ReadPosBtn.PerformClick()
                 Assert.Equal({"0", "0"}, {Window.PositionVal.Text, Window.EncPositionVal.Text})
                 ' With both boxes ticked the drive receives ET3, the position bit 1 plus 2 from
                 ' the encoder box, so both positions read 0.
                 Assert.Equal("@0ET3", SentSince(mark).First())
             End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndResetProfilesAfterYes()
        OnUi(Sub()
                 Connect()
                 Window.P0SelectBtn.PerformClick()
                 Window.BaseSpeedIn.Text = "777"
                 Window.SetSpeedBtn.PerformClick()
                 ' A Set marks the selected profile Unsaved until it is saved.
                 Assert.Equal("Unsaved", Window.ProfileRegisterViewer0.ProfileSaveStat.Text)
                 Window.SaveConfigBtn.PerformClick()
                 Assert.Equal("Saved", Window.ProfileRegisterViewer0.ProfileSaveStat.Text)
                 Window.SaveAllBtn.PerformClick()
                 Reconnect()
                 ' Saving sets the drive's saved flag. On reconnect, "@" answers 1, and the
                 ' program logs that it is loading the EEPROM config.
                 Assert.Contains(LogLines(), Function(l) l.EndsWith("Loading EEPROM Config"))

                 AnswerNextMessageBox("Yes")
                 Window.ResetDefaultBtn.PerformClick()
                 Assert.Equal("Default Configurations Loaded.", LastLog())
                 Window.VerifyParametersBtn.PerformClick()
                 ' The drive's per-profile reset restores only the selected profile to the
                 ' defaults, where BS is 200. The 777 stored above therefore reads back as 200.
                 Assert.Equal("200", Window.BaseSpeedVal.Text)

                 AnswerNextMessageBox("Yes")
                 Window.FactoryResetbtn.PerformClick()
                 Assert.Equal("Factory Reset Successful.", LastLog())
                 Assert.Equal("Saved", Window.ProfileRegisterViewer0.ProfileSaveStat.Text)
                 Reconnect()
                 ' The drive's full reset restores all three profiles, clears the VS flags and
                 ' clears the saved flag, so after reconnect "@" answers 0. Reversing the log and
                 ' taking lines until one mentions EEPROM keeps only lines newer than the last
                 ' EEPROM load, so the match must come from this latest connect.
                 Assert.Contains(LogLines().Reverse().TakeWhile(Function(l) Not l.Contains("EEPROM")), Function(l) l.EndsWith("Loading Default Config"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ProfileSelectSwitchesTheDriveProfileFromButtonsAndViewers()
        OnUi(Sub()
                 Connect()
                 Dim mark = DriveMark()
                 Window.P1SelectBtn.PerformClick()
                 Assert.Equal("1", Window.CurProLbl.Text)
                 ' The selected profile's viewer is highlighted; the next assert shows the
                 ' highlight leaving it once another profile is chosen.
                 Assert.Equal(Color.LightGreen, Window.ProfileRegisterViewer1.BackColor)
                 Window.MenuTabControl.SelectedTab = Window.ProgramTab
                 Window.ProfileRegisterViewer2.ProfileSelectBtn.PerformClick()
                 Assert.Equal("2", Window.CurProLbl.Text)
                 Assert.Equal(Color.White, Window.ProfileRegisterViewer1.BackColor)
                 ' Other lines go out around each switch, so only the SP lines are compared. The
                 ' drive echoes each selected number back.
                 Assert.Equal({"@0SP1", "@0SP2"}, SentSince(mark).Where(Function(l) l.StartsWith("@0SP")))
                 Window.MenuTabControl.SelectedTab = Window.MenuTab
                 ' Verify leaves the drive on the selected profile, so the next Verify reads it too.
                 Window.VerifyParametersBtn.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Assert.Equal(2, profileSelected)
                 ' Profile 0 is selected again, so the shared drive and window are left on the
                 ' profile the other tests read.
                 Window.P0SelectBtn.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub ProgramToDriveStoresTheCommandInTheSelectedProfile()
        OnUi(Sub()
                 Connect()
                 Window.P1SelectBtn.PerformClick()
                 Window.MenuTabControl.SelectedTab = Window.ProgramTab
                 Window.ProgramCmdIn.SelectedIndex = 1
                 ' Index 1 of the command list is N, and choosing it shows its type and its valid
                 ' range.
                 Assert.Equal({"N", "Valid Range: 0 - 2^31"}, {Window.CmdTypeLbl.Text, Window.RangeVal.Text})
                 Window.ProgramParameterIn.Text = "500"
                 Window.ProgramBtn.PerformClick()
                 ' The command is stored in profile 1's viewer three ways: as the raw command, a
                 ' description and its argument.
                 Assert.Equal({"N500", "Travel", "500"}, {Window.ProfileRegisterViewer1.CmdRegister.Text, Window.ProfileRegisterViewer1.CmdExTop.Text, Window.ProfileRegisterViewer1.CmdExMid.Text})
                 Window.MenuTabControl.SelectedTab = Window.MenuTab
                 Window.P0SelectBtn.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub OptionsSetTheDriveFlagsThatVerifyShows()
        OnUi(Sub()
                 Connect()
                 Window.SoftRadio.PerformClick()
                 Window.AutostartOnRadio.PerformClick()
                 Window.HomeEncStartupOnRadio.PerformClick()
                 Window.ZeroEncOnRadio.PerformClick()
                 ' The drive keeps these four options as bits 8, 4, 2 and 1 of its VS answer. All
                 ' on reads back as 15 and all off as 0, and Verify sets each radio from its own
                 ' bit.
                 Window.VerifyParametersBtn.PerformClick()
                 Dim ons = {Window.SoftRadio, Window.AutostartOnRadio, Window.HomeEncStartupOnRadio, Window.ZeroEncOnRadio}
                 ' Each radio's name is passed as the message, so a failure names the option that
                 ' did not read back.
                 Assert.All(ons, Sub(r) Assert.True(r.Checked, r.Name))

                 Window.HardRadio.PerformClick()
                 Window.AutostartOffRadio.PerformClick()
                 Window.HomeEncStartupOffRadio.PerformClick()
                 Window.ZeroEncOffRadio.PerformClick()
                 Window.VerifyParametersBtn.PerformClick()
                 Dim offs = {Window.HardRadio, Window.AutostartOffRadio, Window.HomeEncStartupOffRadio, Window.ZeroEncOffRadio}
                 Assert.All(offs, Sub(r) Assert.True(r.Checked, r.Name))
             End Sub)
    End Sub

    <Fact>
    Public Sub UnitConverterGivesStepsInMillimetresAndInches()
        OnUi(Sub()
                 Window.MmRadio.Checked = True
                 Window.StepsPerRevBox.Text = "200"
                 Window.LeadPitchBox.Text = "5"
                 Window.DistanceBox.Text = "10"
                 ' Steps = distance / lead × steps per revolution, so 10 / 5 × 200 = 400. The
                 ' converter uses only the window's own fields, so no drive is needed.
                 Assert.Equal("Steps: 400", Window.StepsCalcLbl.Text)
                 Window.DistanceBox.Text = "12.5"
                 Assert.Equal("Steps: 500", Window.StepsCalcLbl.Text)
                 Window.InchesRadio.Checked = True
                 Assert.Equal({"in/rev", "in"}, {Window.LeadPitchUnit.Text, Window.DistanceUnit.Text})
                 ' Switching to inches turns the lead into 5 / 25.4. The step count stays at 500,
                 ' which shows the distance was converted by the same factor.
                 Assert.Equal(5 / 25.4, CDbl(Window.LeadPitchBox.Text), 9)
                 Assert.Equal("Steps: 500", Window.StepsCalcLbl.Text)
                 Window.MmRadio.Checked = True
                 ' Converting back to millimetres returns the lead to 5, within nine decimal
                 ' places.
                 Assert.Equal(5.0, CDbl(Window.LeadPitchBox.Text), 9)
             End Sub)
    End Sub

    <Fact>
    Public Sub LogLinesAreTimestampedAndPositionsPushedByTheDriveAreShown()
        OnUi(Sub()
                 PrintLog("hello")
                 ' The pattern accepts both 12-hour and 24-hour clock formats.
                 Assert.Matches("^\[\d{1,2}:\d{2}:\d{2}( [AP]M)?\] hello$", LogLines().Last())
                 ' The drive's program register, read with VP, stands in for a pushed report.
                 Connect()
                 SendASCII(Window.port, "@0ILP1234")
                 SendASCII(Window.port, "@0VP")
                 For waited = 0 To 40
                     ' The loop polls up to 41 times at 50 ms, about two seconds, for the reply to
                     ' arrive.
                     If Window.port.BytesToRead > 0 Then Exit For
                     Thread.Sleep(50)
                 Next
                 ' Mono never raises DataReceived, so a worker thread raises it as the port would,
                 ' with cross-thread control access reported as a debugger would.
                 Dim received = Window.GetType().GetMethod("Port_DataReceived", BindingFlags.Instance Or BindingFlags.NonPublic)
                 Dim failure As Exception = Nothing
                 Dim worker As New Thread(Sub()
                                              Try
                                                  ' The handler is private, so it is found and invoked
                                                  ' by reflection, with no event arguments.
                                                  received.Invoke(Window, {Window.port, Nothing})
                                              Catch ex As Exception
                                                  ' The exception is caught on the worker and kept, so
                                                  ' the assertion can run on the test's own thread.
                                                  failure = ex
                                              End Try
                                          End Sub)
                 ' With the check on, touching a control from the worker throws
                 ' InvalidOperationException, which lands in failure. The check is turned off
                 ' again as soon as the worker ends.
                 Control.CheckForIllegalCrossThreadCalls = True
                 worker.Start()
                 worker.Join()
                 Control.CheckForIllegalCrossThreadCalls = False
                 ' DoEvents runs any work the handler posted to the UI thread, so the label is
                 ' updated before it is checked.
                 Application.DoEvents()
                 SendASCII(Window.port, "@0I_")
                 Assert.Null(failure)
                 Assert.Equal("1234", Window.PositionVal.Text)
             End Sub)
    End Sub
End Class
