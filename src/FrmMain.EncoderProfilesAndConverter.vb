' Sends ASCII commands to a motion drive over a serial port from the main form's buttons, radios
' and menu items, and shows the results in labels, three profile register viewers and the log.
' Every command is "@" plus the current axis plus a command code, and many setters follow one
' sequence: set busy, clear the input buffer, send the new value, pause 50 ms, send a "V"
' read-back request and show the reply. The busy flag is shared with Port_DataReceived, which
' reads unprompted replies only while busy is False. profileSelected chooses which viewer shows
' program results. The shared fields leadpitch, distance and stepsPerRev feed a local steps
' calculation and unit conversion that never touch the port.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Reset the Drive to factory default parameters
    Private Sub FactoryResetbtn_Click(sender As Object, e As EventArgs) Handles FactoryResetbtn.Click
        ' Acts only when connected and no other exchange is marked busy; otherwise the click does
        ' nothing and no prompt appears.
        If connected = True And busy = False Then
            Dim result As DialogResult = MessageBox.Show("Are you sure you want to factory reset? All data will be lost.", "Factory Reset", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            If result = DialogResult.Yes Then
                ' The command is sent without reading any reply, so the success message below is
                ' logged whether or not the drive acted on it.
                SendASCII(port, "@" & axis & "FRH")

                ' All three viewers get the same saved flag, "Saved" text and blue colour, so none
                ' of them shows pending changes after the reset.
                ProfileRegisterViewer0.profileSaveStatus() = True
                ProfileRegisterViewer0.ProfileSaveStat.Text() = "Saved"
                ProfileRegisterViewer0.ProfileSaveStat.ForeColor() = Color.Blue
                ProfileRegisterViewer1.profileSaveStatus() = True
                ProfileRegisterViewer1.ProfileSaveStat.Text() = "Saved"
                ProfileRegisterViewer1.ProfileSaveStat.ForeColor() = Color.Blue
                ProfileRegisterViewer2.profileSaveStatus() = True
                ProfileRegisterViewer2.ProfileSaveStat.Text() = "Saved"
                ProfileRegisterViewer2.ProfileSaveStat.ForeColor() = Color.Blue

                PrintLog("Factory Reset Successful.")
            Else
                PrintLog("Factory Reset Canceled.")
                Return
            End If
        End If
    End Sub

    'Reset the current profile to default parameter.
    Private Sub ResetDefaultBtn_Click(sender As Object, e As EventArgs) Handles ResetDefaultBtn.Click
        If connected = True And busy = False Then
            Dim result As DialogResult = MessageBox.Show("Are you sure you want to reset the current profile? Data can be recovered by powercycling the device if saved previously.", "Reset to default", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            If result = DialogResult.Yes Then
                ' This reset touches only the current profile, so the state is marked unsaved with
                ' MarkSaveState(False), unlike the factory reset, which marks all three viewers
                ' saved.
                SendASCII(port, "@" & axis & "FRS")
                MarkSaveState(False)
                PrintLog("Default Configurations Loaded.")
            Else
                PrintLog("Soft Reset Canceled.")
                Return
            End If
        End If
    End Sub

    'Motor Ratio input button
    Private Sub MotorRatioBtn_Click(sender As Object, e As EventArgs) Handles MotorRatioBtn.Click
        ' This handler checks connected but not busy; it sets busy for its own exchange so that
        ' Port_DataReceived leaves the reply to the ReceiveASCII call below.
        If connected = True Then
            busy = True

            ' Discards pending input so that the next ReceiveASCII returns the reply to the
            ' read-back request and not older unprompted data.
            ClearBuffer(port)

            If MotorRatioIn.TextLength > 0 Then
                ' The typed text is sent as it is, with no numeric check; for example "5" sends
                ' "@" & axis & "EM5". Both boxes are then overwritten with the drive's reply to
                ' "VEM", not with the typed text.
                SendASCII(port, "@" & axis & "EM" & MotorRatioIn.Text)
                ' The 50 ms pause sits between the write and the read-back request, and it blocks
                ' the UI thread while it runs.
                Threading.Thread.Sleep(50)
                SendASCII(port, "@" & axis & "VEM")
                receivedValue = ReceiveASCII(port)
                MotorRatioIn.Text = receivedValue
                MotorRatioVal.Text = receivedValue
                PrintLog("Motor Ratio changed: " & receivedValue)
            Else
                PrintLog("ERROR: Motor Ratio input is empty.")
            End If
            ' Runs even on the empty-input path, where nothing was sent.
            MarkSaveState(False)
            busy = False
        End If
    End Sub

    'Encoder Delay input button
    Private Sub EncDelayBtn_Click(sender As Object, e As EventArgs) Handles EncDelayBtn.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)

            If EncDelayIn.TextLength > 0 Then
                ' Same write, pause and read-back sequence as the motor ratio, using ED and VED;
                ' the reply fills both EncDelayIn and DelayVal.
                SendASCII(port, "@" & axis & "ED" & EncDelayIn.Text)
                Threading.Thread.Sleep(50)
                SendASCII(port, "@" & axis & "VED")
                receivedValue = ReceiveASCII(port)
                EncDelayIn.Text = receivedValue
                DelayVal.Text = receivedValue
                PrintLog("Encoder Delay changed: " & receivedValue)
            Else
                PrintLog("ERROR: Encoder Delay input is empty.")
            End If
            MarkSaveState(False)
            busy = False
        End If
    End Sub

    'Encoder Retries input button
    Private Sub EncRetriesBtn_Click(sender As Object, e As EventArgs) Handles EncRetriesBtn.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)

            If EncRetriesIn.TextLength > 0 Then
                ' Same sequence with ER and VER; the reply fills EncRetriesIn and RetriesVal.
                SendASCII(port, "@" & axis & "ER" & EncRetriesIn.Text)
                Threading.Thread.Sleep(50)
                SendASCII(port, "@" & axis & "VER")
                receivedValue = ReceiveASCII(port)
                EncRetriesIn.Text = receivedValue
                RetriesVal.Text = receivedValue
                PrintLog("Encoder Retries changed: " & receivedValue)
            Else
                PrintLog("ERROR: Encoder Retries input is empty.")
            End If
            MarkSaveState(False)
            busy = False
        End If
    End Sub

    'Encoder Window input button
    Private Sub EncWindowBtn_Click(sender As Object, e As EventArgs) Handles EncWindowBtn.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)

            If EncWindowIn.TextLength > 0 Then
                ' Same sequence with EW and VEW; the reply fills EncWindowIn and WindowVal.
                SendASCII(port, "@" & axis & "EW" & EncWindowIn.Text)
                Threading.Thread.Sleep(50)
                SendASCII(port, "@" & axis & "VEW")
                receivedValue = ReceiveASCII(port)
                EncWindowIn.Text = receivedValue
                WindowVal.Text = receivedValue
                PrintLog("Encoder Window changed: " & receivedValue)
            Else
                PrintLog("ERROR: Encoder Window input is empty.")
            End If
            MarkSaveState(False)
            busy = False
        End If
    End Sub

    'Encoder Autocorrect Off radio button
    Private Sub EncAutoOffRadio_Click(sender As Object, e As EventArgs) Handles EncAutoOffRadio.Click
        If connected = True Then
            busy = True

            ' No reply is read here; the label text and colour come from which radio was clicked,
            ' and MarkSaveState is not called.
            SendASCII(port, "@" & axis & "EA0")
            Threading.Thread.Sleep(50)
            AutoCorrectVal.Text = "Disabled"
            AutoCorrectVal.ForeColor = Color.Red
            PrintLog("Encoder Autocorrect Disabled.")

            busy = False
        End If
    End Sub

    'Encoder Autocorrect On radio button
    Private Sub EncAutoOnRadio_Click(sender As Object, e As EventArgs) Handles EncAutoOnRadio.Click
        If connected = True Then
            busy = True

            SendASCII(port, "@" & axis & "EA1")
            Threading.Thread.Sleep(50)
            AutoCorrectVal.Text = "Enabled"
            AutoCorrectVal.ForeColor = Color.Blue
            PrintLog("Encoder Autocorrect Enabled.")

            busy = False
        End If
    End Sub

    'Encoder Reset button
    Private Sub EncoderResetBtn_Click(sender As Object, e As EventArgs) Handles EncoderResetBtn.Click
        If connected = True Then
            busy = True

            ' The two checkboxes form a two-bit code, with encoder home worth 2 and position worth
            ' 1: both checked sends ET3, only home sends ET2, only position sends ET1, neither
            ' sends ET0.
            If EncHomeCheckBox.Checked.Equals(True) Then
                If PositionCheckBox.Checked.Equals(True) Then
                    SendASCII(port, "@" & axis & "ET3")
                Else
                    SendASCII(port, "@" & axis & "ET2")
                End If
            Else
                If PositionCheckBox.Checked.Equals(True) Then
                    SendASCII(port, "@" & axis & "ET1")
                Else
                    SendASCII(port, "@" & axis & "ET0")
                End If
            End If
            PrintLog("Encoder Position Reset.")
            busy = False
        End If
    End Sub

    'When information is received from the COM port...
    Private Sub Port_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles port.DataReceived
        ' Unprompted data is only read while busy is False, so a handler that sets busy before
        ' sending and reading gets its reply from its own ReceiveASCII call and not from here.
        ' The port raises this on a worker thread; it runs again on the window's own thread.
        If InvokeRequired Then
            ' BeginInvoke queues the call and returns at once, so the port's thread is not held;
            ' the queued call tests busy as it stands when it runs on the window's thread.
            BeginInvoke(New SerialDataReceivedEventHandler(AddressOf Port_DataReceived), sender, e)
            Return
        End If
        If busy = False Then
            'Get the COM port information and place into a variable
            receivedValue = ReceiveASCII(port)

            ' Tested in order, so a reply containing both "LP" and "EP" updates only PositionVal.
            ' Substring(2) always drops the first two characters, whatever they are: "LP1234"
            ' shows "1234", and a bare "LP" shows an empty label.
            If receivedValue.Contains("LP") Then
                PositionVal.Text = receivedValue.Substring(2)
            ElseIf receivedValue.Contains("EP") Then
                EncPositionVal.Text = receivedValue.Substring(2)
            End If
        End If
    End Sub

    'Open the Motor Parameters Form
    Private Sub MotorParametersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MotorParametersToolStripMenuItem.Click
        ' Uses the project's default instance of the parameters form.
        FrmMotorParameters.Show()
    End Sub

    'Open the manufacturer's website
    Private Sub LanletoAutomationWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LanletoAutomationWebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://www.motion-vendor.example/")
    End Sub

    'User manual menu item
    Private Sub MBC20SC1UserManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MBC20SC1UserManualToolStripMenuItem.Click
        ' The manual is a plain-text file copied next to the program.
        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "UserManual.txt"))
    End Sub

    'Enable Autostart radio button
    Private Sub AutostartOnRadio_Click(sender As Object, e As EventArgs) Handles AutostartOnRadio.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)
            ' ClearBuffer discards pending input before the command; no reply is read and the
            ' radio state is left to the control itself.
            SendASCII(port, "@" & axis & "A1")
            PrintLog("Autostart Enabled.")

            busy = False
        End If
    End Sub

    'Disable Autostart radio button
    Private Sub AutostartOffRadio_Click(sender As Object, e As EventArgs) Handles AutostartOffRadio.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)
            SendASCII(port, "@" & axis & "A0")
            PrintLog("Autostart Disabled.")

            busy = False
        End If
    End Sub

    'Enable Home Encoder on Startup radio button
    Private Sub HomeEncStartupOnRadio_Click(sender As Object, e As EventArgs) Handles HomeEncStartupOnRadio.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)
            ' Same pattern as the autostart radios, with EH1 and EH0 and no reply read.
            SendASCII(port, "@" & axis & "EH1")
            PrintLog("Encoder Home on Startup Enabled.")

            busy = False
        End If
    End Sub

    'Disable Home Encoder on Startup radio button
    Private Sub HomeEncStartupOffRadio_Click(sender As Object, e As EventArgs) Handles HomeEncStartupOffRadio.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)
            SendASCII(port, "@" & axis & "EH0")
            PrintLog("Encoder Home on Startup Disabled.")

            busy = False
        End If
    End Sub

    'Enable Zero Encoder on Startup radio button
    Private Sub ZeroEncOnRadio_Click(sender As Object, e As EventArgs) Handles ZeroEncOnRadio.Click
        ' Unlike the autostart and encoder-home radios, these check busy as well, and they set
        ' both Checked values so that exactly one of the pair stays selected after the send.
        If connected = True And busy = False Then
            busy = True

            SendASCII(port, "@" & axis & "EZ1")
            ZeroEncOnRadio.Checked() = True
            ZeroEncOffRadio.Checked() = False
            PrintLog("Encoder Zero on Startup Enabled.")

            busy = False
        End If
    End Sub

    'Disable Zero Encoder on Startup radio button
    Private Sub ZeroEncOffRadio_Click(sender As Object, e As EventArgs) Handles ZeroEncOffRadio.Click
        If connected = True And busy = False Then
            busy = True

            SendASCII(port, "@" & axis & "EZ0")
            ZeroEncOffRadio.Checked() = True
            ZeroEncOnRadio.Checked() = False
            PrintLog("Encoder Zero on Startup Disabled.")

            busy = False
        End If
    End Sub

    'Open the set axis form
    Private Sub DefineAxisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefineAxisToolStripMenuItem.Click
        FrmDefineAxis.Show()
    End Sub

    'Movement by Number of Rotations button
    Private Sub GoNumOfRevBtn_Click(sender As Object, e As EventArgs) Handles GoNumOfRevBtn.Click
        If connected = True Then
            ' busy is set before parsing, so it stays True through the "Invalid Number" message
            ' box and is cleared only at the end.
            busy = True
            Dim RevCheck As Integer
            ' Integer.TryParse fails on empty text, so an empty box takes the "Invalid Number"
            ' path; "12" sends "@" & axis & "EO12", while "1.5" is rejected.
            If Integer.TryParse(RevolutionsIn.Text, RevCheck) Then
                ClearBuffer(port)

                If RevolutionsIn.TextLength > 0 Then
                    SendASCII(port, "@" & axis & "EO" & RevolutionsIn.Text)
                    Threading.Thread.Sleep(50)
                    PrintLog("Moving number of rotations: " & RevolutionsIn.Text)
                Else
                    PrintLog("ERROR: Input field is empty.")
                End If
            Else
                MessageBox.Show("Invalid Number")
            End If
            ' Runs on both paths, including when parsing failed and nothing was sent.
            MarkSaveState(False)
            busy = False
        End If
    End Sub

    'Read the position button
    Private Sub ReadPosBtn_Click(sender As Object, e As EventArgs) Handles ReadPosBtn.Click
        If connected = True And busy = False Then
            ' Shows the wait cursor while two blocking request-and-read exchanges run on the UI
            ' thread.
            Cursor.Current = Cursors.WaitCursor
            busy = True

            ClearBuffer(port)

            'Request position from drive
            SendASCII(port, "@" & axis & "VZ")
            ' Each request is followed by its own read, so replies pair with requests in order:
            ' the VZ reply goes to PositionVal and the VEP reply goes to EncPositionVal.
            receivedValue = ReceiveASCII(port)
            PositionVal.Text = receivedValue
            SendASCII(port, "@" & axis & "VEP")
            receivedValue = ReceiveASCII(port)
            EncPositionVal.Text = receivedValue

            busy = False
            Cursor.Current = Cursors.Arrow
        End If
    End Sub

    'Program to Drive button
    Private Sub ProgramBtn_Click(sender As Object, e As EventArgs) Handles ProgramBtn.Click
        If connected = True And busy = False Then
            busy = True
            ' These defaults describe the null command. When a branch below fails its check they
            ' stand, and the send below then uses "." as the command letter with the typed text
            ' after it.
            Dim cmd = "."
            Dim cmdEx1 = "N/A"
            Dim cmdEx2 = "No command"
            Dim cmdEx3 = "saved."
            Dim value As Integer

            ' The index order 0 to 4 (null, N, P, Z, S) must match the list in ProgramCmdIn and
            ' the branches in ProgramCmdIn_SelectedIndexChanged.
            If ProgramCmdIn.SelectedIndex = 0 Then                  'Null command
                cmd = "."
                cmdEx1 = "N/A"
                cmdEx2 = "No command"
                cmdEx3 = "saved."
            ElseIf ProgramCmdIn.SelectedIndex = 1 Then              'Set Travel command
                ' Text that isn't an Int32, such as "" or "-", fails the range check as well.
                ' The key filter allows nine characters, so "12345678" is accepted while typing
                ' but fails this seven-digit limit.
                If Integer.TryParse(ProgramParameterIn.Text, value) AndAlso ((value >= 0) And (value <= 9999999)) Then
                    cmd = "N"
                    cmdEx1 = "Travel"
                    cmdEx2 = ProgramParameterIn.Text
                    cmdEx3 = "steps. (Relative)"
                End If
            ElseIf ProgramCmdIn.SelectedIndex = 2 Then              'Set Position to command
                ' Signed range of seven digits: "-9999999" passes, while "-10000000" fails and
                ' leaves the null defaults.
                If Integer.TryParse(ProgramParameterIn.Text, value) AndAlso ((value >= -9999999) And (value <= 9999999)) Then
                    cmd = "P"
                    cmdEx1 = "Travel to position"
                    cmdEx2 = ProgramParameterIn.Text
                    cmdEx3 = "(Absolute)"
                End If
            ElseIf ProgramCmdIn.SelectedIndex = 3 Then              'Define Position command
                If Integer.TryParse(ProgramParameterIn.Text, value) AndAlso ((value >= -9999999) And (value <= 9999999)) Then
                    cmd = "Z"
                    cmdEx1 = "Set Position to"
                    cmdEx2 = ProgramParameterIn.Text
                    cmdEx3 = "(Absolute)"
                End If
            ElseIf ProgramCmdIn.SelectedIndex = 4 Then              'Set Direction command
                ' Only the exact texts "1" or "2" pass, so " 1" or "01" leave the null defaults;
                ' cmdEx2 is then replaced by the direction word.
                If ProgramParameterIn.Text = "1" Or ProgramParameterIn.Text = "2" Then
                    cmd = "S"
                    cmdEx1 = "Move the motor"
                    cmdEx2 = ProgramParameterIn.Text
                    If ProgramParameterIn.Text = "1" Then
                        cmdEx2 = "Clockwise"
                    ElseIf ProgramParameterIn.Text = "2" Then
                        cmdEx2 = "Counter-Clockwise"
                    End If
                    cmdEx3 = " "
                End If
            End If
            ' The raw text, not the parsed value, follows the command letter; for example index 2
            ' with "-500" sends "@" & axis & "IP-500".
            SendASCII(port, "@" & axis & "I" & cmd & ProgramParameterIn.Text)

            ' profileSelected chooses the viewer that shows the three description lines; a value
            ' outside 0 to 2 updates none of them.
            If profileSelected = 0 Then
                ProfileRegisterViewer0.CmdExTop.Text = cmdEx1
                ProfileRegisterViewer0.CmdExMid.Text = cmdEx2
                ProfileRegisterViewer0.CmdExBot.Text = cmdEx3
            ElseIf profileSelected = 1 Then
                ProfileRegisterViewer1.CmdExTop.Text = cmdEx1
                ProfileRegisterViewer1.CmdExMid.Text = cmdEx2
                ProfileRegisterViewer1.CmdExBot.Text = cmdEx3
            ElseIf profileSelected = 2 Then
                ProfileRegisterViewer2.CmdExTop.Text = cmdEx1
                ProfileRegisterViewer2.CmdExMid.Text = cmdEx2
                ProfileRegisterViewer2.CmdExBot.Text = cmdEx3
            End If

            ' After the pause, the VP reply is read into cmdEx3, whose description text has
            ' already been shown, and is put into the selected viewer's command register.
            Threading.Thread.Sleep(50)
            SendASCII(port, "@" & axis & "VP")
            cmdEx3 = ReceiveASCII(port)

            If profileSelected = 0 Then
                ProfileRegisterViewer0.CmdRegister.Text = cmdEx3
            ElseIf profileSelected = 1 Then
                ProfileRegisterViewer1.CmdRegister.Text = cmdEx3
            ElseIf profileSelected = 2 Then
                ProfileRegisterViewer2.CmdRegister.Text = cmdEx3
            End If

            MarkSaveState(False)
            busy = False
        End If
    End Sub

    'Program note selector change event
    Private Sub ProgramCmdIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ProgramCmdIn.SelectedIndexChanged
        ' Changes only labels, yet still needs connected and not busy; when disconnected, the
        ' labels keep their previous text.
        If connected = True And busy = False Then
            busy = True
            If ProgramCmdIn.SelectedIndex = 0 Then                          'Null command
                CmdTypeLbl.Text = "."
                RangeVal.Text = "Valid Range: -"
            ElseIf ProgramCmdIn.SelectedIndex = 1 Then                      'Set Travel command
                CmdTypeLbl.Text = "N"
                ' These range texts are display only; the limits actually applied are the ones in
                ' ProgramBtn_Click.
                RangeVal.Text = "Valid Range: 0 - 2^31"
            ElseIf ProgramCmdIn.SelectedIndex = 2 Then                      'Set Position to command
                CmdTypeLbl.Text = "P"
                RangeVal.Text = "Valid Range: -2^31 - 2^31"
            ElseIf ProgramCmdIn.SelectedIndex = 3 Then                      'Define Position command
                CmdTypeLbl.Text = "Z"
                RangeVal.Text = "Valid Range: -2^31 - 2^31"
            ElseIf ProgramCmdIn.SelectedIndex = 4 Then                      'Set Direction command
                CmdTypeLbl.Text = "S"
                RangeVal.Text = "Valid Range: 1(CW) - 2(CCW)"
            End If
            busy = False
        End If
    End Sub

    'Set the selected profile in the drive from Profile Register Viewer Select button 0
    Private Sub ProfileRegisterViewer0_SelectProfile(sender As Object, e As EventArgs) Handles P0SelectBtn.Click, ProfileRegisterViewer0.SelectProfile
        ' Handles both the select button and the viewer's own SelectProfile event, without
        ' checking or setting busy. The reply to SP is read and discarded so that it is not left
        ' for VerifyProfileParameters, which runs after Pause(0.2).
        If connected = True Then
            SendASCII(port, "@" & axis & "SP" & ProfileRegisterViewer0.profileNum)
            ReceiveASCII(port)
            ' The current profile is taken from the viewer's profileNum, not from the drive's
            ' reply.
            profileSelected = ProfileRegisterViewer0.profileNum
            CurProLbl.Text = CStr(profileSelected)
            ' One button gets ActiveCaption and one viewer gets LightGreen while the other two are
            ' reset; the three select handlers differ only in which index is highlighted.
            P0SelectBtn.BackColor = SystemColors.ActiveCaption
            P1SelectBtn.BackColor = SystemColors.ButtonFace
            P2SelectBtn.BackColor = SystemColors.ButtonFace
            ProfileRegisterViewer0.BackColor = Color.LightGreen
            ProfileRegisterViewer1.BackColor = Color.White
            ProfileRegisterViewer2.BackColor = Color.White
            PrintLog("Selected Profile " & ProfileRegisterViewer0.profileNum)
            Pause(0.2)
            VerifyProfileParameters(port)
        End If
    End Sub

    'Set the selected profile in the drive from Profile Register Viewer Select button 1
    Private Sub ProfileRegisterViewer1_SelectProfile(sender As Object, e As EventArgs) Handles P1SelectBtn.Click, ProfileRegisterViewer1.SelectProfile
        If connected = True Then
            SendASCII(port, "@" & axis & "SP" & ProfileRegisterViewer1.profileNum)
            ReceiveASCII(port)
            profileSelected = ProfileRegisterViewer1.profileNum
            CurProLbl.Text = CStr(profileSelected)
            P0SelectBtn.BackColor = SystemColors.ButtonFace
            P1SelectBtn.BackColor = SystemColors.ActiveCaption
            P2SelectBtn.BackColor = SystemColors.ButtonFace
            ProfileRegisterViewer0.BackColor = Color.White
            ProfileRegisterViewer1.BackColor = Color.LightGreen
            ProfileRegisterViewer2.BackColor = Color.White

            ' Setting SelectedIndex raises ProgramCmdIn_SelectedIndexChanged, which resets the
            ' command labels when busy is False; the integer 0 is converted to the text "0".
            ProgramCmdIn.SelectedIndex = 0
            ProgramParameterIn.Text = 0

            PrintLog("Selected Profile " & ProfileRegisterViewer1.profileNum)
            Pause(0.2)
            VerifyProfileParameters(port)
        End If
    End Sub

    'Set the selected profile in the drive from Profile Register Viewer Select button 2
    Private Sub ProfileRegisterViewer2_SelectProfile(sender As Object, e As EventArgs) Handles P2SelectBtn.Click, ProfileRegisterViewer2.SelectProfile
        If connected = True Then
            SendASCII(port, "@" & axis & "SP" & ProfileRegisterViewer2.profileNum)
            ReceiveASCII(port)
            profileSelected = ProfileRegisterViewer2.profileNum
            CurProLbl.Text = CStr(profileSelected)
            P0SelectBtn.BackColor = SystemColors.ButtonFace
            P1SelectBtn.BackColor = SystemColors.ButtonFace
            P2SelectBtn.BackColor = SystemColors.ActiveCaption
            ProfileRegisterViewer0.BackColor = Color.White
            ProfileRegisterViewer1.BackColor = Color.White
            ProfileRegisterViewer2.BackColor = Color.LightGreen
            PrintLog("Selected Profile " & ProfileRegisterViewer2.profileNum)
            Pause(0.2)
            VerifyProfileParameters(port)
        End If
    End Sub

    'Set Reference Input type from Hard Radio
    Private Sub HardRadio_Click(sender As Object, e As EventArgs) Handles HardRadio.Click
        If connected = True Then
            ' Sent without reading a reply and without using busy; both radios are set so that the
            ' pair stays consistent.
            SendASCII(port, "@" & axis & "R0")
            HardRadio.Checked() = True
            SoftRadio.Checked() = False
            PrintLog("Reference inputs set to hard stop.")
        End If
    End Sub

    'Set Reference Input type from Soft Radio
    Private Sub SoftRadio_Click(sender As Object, e As EventArgs) Handles SoftRadio.Click
        If connected = True Then
            SendASCII(port, "@" & axis & "R1")
            HardRadio.Checked() = False
            SoftRadio.Checked() = True
            PrintLog("Reference inputs set to soft stop.")
        End If
    End Sub

    'Change unit to mm
    Private Sub MmRadio_CheckedChanged(sender As Object, e As EventArgs) Handles MmRadio.CheckedChanged
        ' CheckedChanged fires on both radios when the selection moves, and only the one becoming
        ' checked converts, so each switch scales once. For example 0.2 in/rev becomes 5.08
        ' mm/rev. Text that fails to parse leaves the field at 0, so the box shows "0". Writing
        ' the boxes raises their TextChanged handlers, which parse the fields again and recompute
        ' the steps.
        If (MmRadio.Checked) Then
            Try
                Double.TryParse(LeadPitchBox.Text, leadpitch)
                Double.TryParse(DistanceBox.Text(), distance)

                LeadPitchUnit.Text = "mm/rev"
                DistanceUnit.Text = "mm"

                ' Lead pitch and distance are scaled by the same factor, so the steps result,
                ' which depends on their ratio, ends up the same as before the switch.
                LeadPitchBox.Text = (leadpitch * 25.4).ToString()
                DistanceBox.Text = (distance * 25.4).ToString()

            Catch ex As Exception
                ' something went wrong
            End Try
        End If
    End Sub

    'Change unit to in
    Private Sub InchesRadio_CheckedChanged(sender As Object, e As EventArgs) Handles InchesRadio.CheckedChanged
        If (InchesRadio.Checked) Then
            Try
                Double.TryParse(LeadPitchBox.Text, leadpitch)
                Double.TryParse(DistanceBox.Text(), distance)

                LeadPitchUnit.Text = "in/rev"
                DistanceUnit.Text = "in"

                ' The reverse scaling: 5.08 mm/rev becomes 0.2 in/rev, and the steps result again
                ' keeps its value.
                LeadPitchBox.Text = (leadpitch / 25.4).ToString()
                DistanceBox.Text = (distance / 25.4).ToString()

            Catch ex As Exception
                ' something went wrong
            End Try
        End If
    End Sub

    'Set the resolution of encoder lines
    Private Sub EncLinesBox_TextChanged(sender As Object, e As EventArgs) Handles EncLinesBox.TextChanged
        ' TryParse sets encoderLines to 0 on empty or non-numeric text, and the ratio is
        ' recalculated in either case.
        Integer.TryParse(EncLinesBox.Text, encoderLines)
        CalculateEncMotorRatio()
    End Sub

    'Set the resolution of steps per revolution of the stepper motor
    Private Sub StepsPerRevBox_TextChanged(sender As Object, e As EventArgs) Handles StepsPerRevBox.TextChanged
        ' stepsPerRev is likewise set to 0 on bad input. Only this handler recalculates both the
        ' encoder ratio and the step count.
        Integer.TryParse(StepsPerRevBox.Text, stepsPerRev)
        Try
            CalculateEncMotorRatio()
            ' Both values must be nonzero, or the label keeps its last text. Steps = distance /
            ' (leadpitch / stepsPerRev): distance 10, lead 2, 200 steps per rev gives 10 / 0.01 =
            ' 1000. CInt rounds to the nearest integer, and a result past the Int32 range throws
            ' OverflowException, which the empty Catch absorbs, leaving the label unchanged.
            If leadpitch <> 0 And stepsPerRev <> 0 Then
                stepResult = CInt(distance / (leadpitch / stepsPerRev))                 'Calculate # of steps
                StepsCalcLbl.Text() = "Steps: " & stepResult                      'Set the label
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Set the distance per revolution
    Private Sub LeadPitchBox_TextChanged(sender As Object, e As EventArgs) Handles LeadPitchBox.TextChanged
        ' Recomputes the same formula with the new lead pitch; the step count tracks whichever of
        ' the three inputs changes last.
        Double.TryParse(LeadPitchBox.Text, leadpitch)
        Try
            If leadpitch <> 0 And stepsPerRev <> 0 Then
                stepResult = CInt(distance / (leadpitch / stepsPerRev))                 'Calculate # of steps
                StepsCalcLbl.Text() = "Steps: " & stepResult                      'Set the label
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Set the value the distance in unit length
    Private Sub DistanceBox_TextChanged(sender As Object, e As EventArgs) Handles DistanceBox.TextChanged
        ' Same recalculation, driven by the distance.
        Double.TryParse(DistanceBox.Text, distance)
        Try
            If leadpitch <> 0 And stepsPerRev <> 0 Then
                stepResult = CInt(distance / (leadpitch / stepsPerRev))                 'Calculate # of steps
                StepsCalcLbl.Text() = "Steps: " & stepResult                      'Set the label
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Setting only 10 characters, valid numbers = 0-9, which comes to a max range of 2^31
    Private Sub NumStepsIn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NumStepsIn.KeyPress
        ' Control keys such as Backspace pass because the empty branch leaves Handled False. Any
        ' other non-digit is blocked, and so is every key once the text reaches 10 characters.
        If (Char.IsControl(e.KeyChar)) Then
        ElseIf (NumStepsIn.TextLength >= 10 OrElse Char.IsDigit(e.KeyChar) = False) Then
            e.Handled = True
        End If
    End Sub

    'Sets current profile's step resolution
    Private Sub SetNumOfStepsBtn_Click(sender As Object, e As EventArgs) Handles SetNumOfStepsBtn.Click
        If connected = True Then
            busy = True

            ClearBuffer(port)

            ' Same write, pause and read-back pattern with N and VN, but this setter does not call
            ' MarkSaveState.
            If NumStepsIn.TextLength > 0 Then
                SendASCII(port, "@" & axis & "N" & NumStepsIn.Text)
                Threading.Thread.Sleep(50)
                SendASCII(port, "@" & axis & "VN")
                receivedValue = ReceiveASCII(port)
                NumStepsIn.Text = receivedValue
                PrintLog("Number of Steps Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Number of Steps input is empty.")
            End If

            busy = False
        End If
    End Sub

    'Setting only 9 characters, valid numbers = 0-9 with the first char having the possibility of '-' for -2^31
    Private Sub ProgramParameterIn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ProgramParameterIn.KeyPress
        ' AndAlso binds tighter than OrElse, so the 9-character limit blocks every non-control
        ' key. A non-digit is otherwise allowed only if it is "-" typed at position 0 while no "-"
        ' is present: "-123" can be entered, but "-" typed after "12" is blocked.
        If (Char.IsControl(e.KeyChar)) Then
        ElseIf (ProgramParameterIn.TextLength >= 9 OrElse Char.IsDigit(e.KeyChar) = False AndAlso (e.KeyChar <> "-"c OrElse
             ProgramParameterIn.SelectionStart <> 0 OrElse ProgramParameterIn.Text.Contains("-"))) Then
            e.Handled = True
        End If
    End Sub

    Private Sub RunCurrentIn_TextChanged(sender As Object, e As EventArgs) Handles RunCurrentIn.TextChanged
        ' Amps = (setting + 1) * 0.0625, so 0 shows "0.06A" and 15 shows "1.00A". When the box is
        ' empty or not a whole number, for example right after the text is cleared, the amps stay.
        Dim setting As Integer
        If Integer.TryParse(RunCurrentIn.Text, setting) Then RunCurrentAmps.Text = ((setting + 1) * 0.0625).ToString("N2") & "A"
    End Sub
    Private Sub HoldCurrentIn_TextChanged(sender As Object, e As EventArgs) Handles HoldCurrentIn.TextChanged
        ' Same scale and rule as the run current: 7 shows "0.50A".
        Dim setting As Integer
        If Integer.TryParse(HoldCurrentIn.Text, setting) Then HoldCurrentAmps.Text = ((setting + 1) * 0.0625).ToString("N2") & "A"
    End Sub
End Class
