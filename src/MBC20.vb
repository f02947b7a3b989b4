' Holds the program-wide state and the serial routines that read a stepper drive's settings into
' the main form. Every drive query is the string "@", the axis and a command code, sent with
' SendASCII and answered by one ReceiveASCII call, and the reply text is copied into FrmMain's
' labels, inputs and radio buttons and logged through PrintLog. VerifyParameters walks the whole
' parameter set, visits profiles 0 to 2 with SP and VP, switches the drive back to its active
' profile and decodes the VS system bits. VerifyProfileParameters repeats the parameter reads but
' reads only the profile currently selected on the drive. The shared fields tie these together:
' startup chooses the log wording, profileSelected decides which profile viewer MarkSaveState and
' VerifyProfileParameters write to, and savedTime lets PrintLog insert idle markers.
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.IO.Ports

''' <summary>
''' Module members are shared, so each field below is one program-wide value that the form code and
''' these routines all read and write.
''' </summary>
Module MBC20
    ' Global Cons
    Public Const defaultTimeout As Single = 0.5
    Public Const shortTimeout As Single = 1
    ' Global Parameters
    Public firmwareName As String
    'Global Flags
    Public connected As Boolean = False
    ''' <summary>
    ''' Both verify routines read this flag. While it is True they first send the "@" query and
    ''' prefix each log line with "Loaded " instead of "Verified ".
    ''' </summary>
    Public startup As Boolean = True
    Public busy As Boolean = False
    'Driver params
    Public comPort As String = "COM1"
    Public baudRate As Integer = 38400
    Public axis As String = "0"
    ' COMMANDS
    Public cmdType As String = ""
    Public parameter As String = ""

    'SelectedProfile
    Public profileSelected As Integer = 0
    ''' <summary>
    ''' There is one flag per profile viewer. MarkSaveState writes only the flag of the selected
    ''' profile.
    ''' </summary>
    Public p0SaveState As Boolean = True
    Public p1SaveState As Boolean = True
    Public p2SaveState As Boolean = True


    Public ErrorMessage As String
    Public msg As String
    ''' <summary>
    ''' This is the time of the last PrintLog entry, and PrintLog measures idle gaps from it.
    ''' </summary>
    Public savedTime As DateTime


    'Mtr Parameters
    Public stepsPerRev As Integer = 200
    Public encoderLines As Integer = 1000
    Public microstep As Integer = 1
    Public leadpitch As Double = 0.000
    Public distance As Double = 0.0000
    'Calculator results
    Public stepResult As Integer = 0
    ''' <summary>
    ''' This holds the last ratio from CalculateEncMotorRatio, which is also shown on
    ''' MotorRatioCalcLbl.
    ''' </summary>
    Public motorRatioResult As Double = 0.0000

    Public Sub LoadLastConfig()

    End Sub
    'Pause timer function
    Public Sub Pause(ByRef seconds As Single)
        ' A Stopwatch does not wrap at midnight as Timer does. The loop spins until the seconds have
        ' passed. It calls DoEvents so the window keeps painting and handling input, which means
        ' other event handlers can run inside the wait.
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' With seconds at or below zero the condition is false on the first test, so Pause returns
        ' at once.
        Do While watch.Elapsed.TotalSeconds < seconds
            Application.DoEvents()
        Loop
    End Sub
    'Used to update current motor parameters
    Public Sub VerifyParameters(ByRef port As SerialPort)
        ' The wait cursor is set before the open check and reset to the arrow at the end on every
        ' path, because the Catch swallows the exception rather than rethrowing it.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim result As String = ""

        If port.IsOpen Then
            Dim milestone = "Verified "
            Dim responseValue = ""
            ' These hold the decoded profile text. profileType and profileCom are reset at the top
            ' of every loop pass, while profileCode and profileParameter are always overwritten by
            ' the VP reply.
            Dim profileCode As String = "_"
            Dim profileParameter As String = "0"
            Dim profileType As String = "N/A"
            Dim profileCom As String = "saved."

            Try
                ' Only the exact reply "1" to the "@" query logs the EEPROM message; any other
                ' reply, empty included, logs the default one. The reply is used nowhere else.
                If startup = True Then
                    milestone = "Loaded "
                    SendASCII(port, "@" & axis & "@")
                    responseValue = ReceiveASCII(port)

                    If (responseValue = "1") Then
                        PrintLog("Loading EEPROM Config")
                    Else
                        PrintLog("Loading Default Config")
                    End If
                End If
                'Send VBS string to read stepper basespeed
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VBS")
                ' Each read follows one pattern: the raw reply string, with no conversion, goes to
                ' both the display label and the input box, so an odd reply shows up as text
                ' rather than raising an error.
                result = ReceiveASCII(port)
                FrmMain.BaseSpeedVal.Text = result
                FrmMain.BaseSpeedIn.Text = result
                PrintLog(milestone & "Base Speed: " & result)
                'Send VL string to read stepper mid speed
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VL")
                result = ReceiveASCII(port)
                FrmMain.MidSpeedVal.Text = result
                FrmMain.MidSpeedIn.Text = result
                PrintLog(milestone & "Mid Speed: " & result)
                'Send VMS string to read stepper maxspeed
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VMS")
                result = ReceiveASCII(port)
                FrmMain.MaxSpeedVal.Text = result
                FrmMain.MaxSpeedIn.Text = result
                PrintLog(milestone & "Max Speed: " & result)
                'Send VBA string to read stepper basacceleration
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VBA")
                result = ReceiveASCII(port)
                FrmMain.BaseAccelerationVal.Text = result
                FrmMain.BaseAccelIn.Text = result
                PrintLog(milestone & "Base Acceleration: " & result)
                'Send VMA string to read stepper maxacceleration
                'Wait For Response
                'Pass value to nummeric box
                SendASCII(port, "@" & axis & "VMA")
                result = ReceiveASCII(port)
                FrmMain.MaxAccelerationVal.Text = result
                FrmMain.MaxAccelIn.Text = result
                PrintLog(milestone & "Max Acceleration: " & result)
                'Send VBD string to read stepper basdeceleration
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VBD")
                result = ReceiveASCII(port)
                FrmMain.BaseDecelerationVal.Text = result
                FrmMain.BaseDecelIn.Text = result
                PrintLog(milestone & "Base Deceleration: " & result)
                'Send VMD string to read stepper maxdeceleration
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VMD")
                result = ReceiveASCII(port)
                FrmMain.MaxDecelerationVal.Text = result
                FrmMain.MaxDecelIn.Text = result
                PrintLog(milestone & "Max Deceleration: " & result)
                'Send VTR string to read stepper Run Current
                'Wait for response
                ' Pass value to numeric box and current text
                SendASCII(port, "@" & axis & "VTR")
                result = ReceiveASCII(port)
                ' Passing the trackbar's Value ByRef makes Visual Basic copy the parsed number
                ' back into the property. If the reply does not parse, TryParse yields 0, so the
                ' bar is set to 0 while RunCurrentIn still shows the raw text.
                Integer.TryParse(result, FrmMain.RunCurrentTrackBar.Value)
                FrmMain.RunCurrentIn.Text = result
                ' The colour bands follow the trackbar value: below 9 is aqua, 9 to 16 is green,
                ' 17 to 20 is yellow, and 21 and up is red. For example, a reply of "18" fails the
                ' <9 and <17 tests, passes <21 and turns the text yellow.
                If (FrmMain.RunCurrentTrackBar.Value < 9) Then
                    FrmMain.RunCurrentIn.ForeColor = Color.Aqua
                Else
                    If (FrmMain.RunCurrentTrackBar.Value < 17) Then
                        FrmMain.RunCurrentIn.ForeColor = Color.Green
                    Else
                        If (FrmMain.RunCurrentTrackBar.Value < 21) Then
                            FrmMain.RunCurrentIn.ForeColor = Color.Yellow
                        Else
                            FrmMain.RunCurrentIn.ForeColor = Color.Red

                        End If
                    End If
                End If
                PrintLog(milestone & "Run Current: " & result)
                'Send VTH string to read stepper Hold Current
                'Wait for response
                ' Pass value to numeric box and current text
                SendASCII(port, "@" & axis & "VTH")
                result = ReceiveASCII(port)
                ' Hold current uses the same copy-back through ByRef and the same colour bands as
                ' run current.
                Integer.TryParse(result, FrmMain.HoldCurrentTrackBar.Value)
                FrmMain.HoldCurrentIn.Text = result
                If (FrmMain.HoldCurrentTrackBar.Value < 9) Then
                    FrmMain.HoldCurrentIn.ForeColor = Color.Aqua
                Else
                    If (FrmMain.HoldCurrentTrackBar.Value < 17) Then
                        FrmMain.HoldCurrentIn.ForeColor = Color.Green
                    Else
                        If (FrmMain.HoldCurrentTrackBar.Value < 21) Then
                            FrmMain.HoldCurrentIn.ForeColor = Color.Yellow
                        Else
                            FrmMain.HoldCurrentIn.ForeColor = Color.Red
                        End If
                    End If
                End If
                PrintLog(milestone & "Hold Current: " & result)
                'Send VZ string to read stepper position
                'Wait for response
                ' Pass value to numeric box

                SendASCII(port, "@" & axis & "VZ")
                result = ReceiveASCII(port)
                ' Position and encoder position are only displayed, since there is no input box
                ' for them to fill.
                FrmMain.PositionVal.Text = result
                PrintLog(milestone & "Position: " & result)
                'Send VEP string to read encoder position
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VEP")
                result = ReceiveASCII(port)
                FrmMain.EncPositionVal.Text = result
                PrintLog(milestone & "Encoder Position: " & result)

                'Send VT string read output enabled
                'Wait for response
                'Determine if output is enabled
                SendASCII(port, "@" & axis & "VT")
                result = ReceiveASCII(port)
                ' Only the exact reply "1" counts as on; "0", an empty reply or anything else
                ' shows Off. Both radios are set explicitly so the pair never shows the same
                ' state.
                If (result = "1") Then
                    FrmMain.MotorCurrentVal.Text = "On"
                    FrmMain.CurOnRadio.Checked = True
                    FrmMain.CurOffRadio.Checked = False
                    PrintLog(milestone & "Motor Current: On")
                Else
                    FrmMain.MotorCurrentVal.Text = "Off"
                    FrmMain.CurOffRadio.Checked = True
                    FrmMain.CurOnRadio.Checked = False
                    PrintLog(milestone & "Motor Current: Off")
                End If
                'Send VD string to read direction
                'Wait for response
                'If clockwise, set upon clockwise radio of the panel to true and set backward radio to false
                'Else do the opposite
                SendASCII(port, "@" & axis & "VD")
                result = ReceiveASCII(port)
                ' Direction follows the same rule: exactly "1" means CW with the forward radio,
                ' and any other reply means CCW with the backward radio.
                If (result = "1") Then
                    FrmMain.DirectionVal.Text = "CW"
                    FrmMain.DirForwardRadio.Checked = True
                    FrmMain.DirBackwardRadio.Checked = False
                    PrintLog(milestone & "Direction: CW")
                Else
                    FrmMain.DirectionVal.Text = "CCW"
                    FrmMain.DirBackwardRadio.Checked = True
                    FrmMain.DirForwardRadio.Checked = False
                    PrintLog(milestone & "Direction: CCW")
                End If
                'Send V/ string to read microstep
                'Wait for response
                SendASCII(port, "@" & axis & "V/")
                result = ReceiveASCII(port)
                ' The raw reply is shown before matching, so MicrostepVal displays it even when no
                ' radio matches.
                FrmMain.MicrostepVal.Text = result
                ' The reply is matched as text against the powers of two from 1 to 256. A reply
                ' outside that list, such as "3" or "08", checks no radio, so the previously
                ' checked radio stays as it was.
                If (result = "1") Then
                    FrmMain.Microstep1Radio.Checked = True
                Else
                    If (result = "2") Then
                        FrmMain.Microstep2Radio.Checked = True
                    Else
                        If (result = "4") Then
                            FrmMain.Microstep4Radio.Checked = True
                        Else
                            If (result = "8") Then
                                FrmMain.Microstep8Radio.Checked = True
                            Else
                                If (result = "16") Then
                                    FrmMain.Microstep16Radio.Checked = True
                                Else
                                    If (result = "32") Then
                                        FrmMain.Microstep32Radio.Checked = True
                                    Else
                                        If (result = "64") Then
                                            FrmMain.Microstep64Radio.Checked = True
                                        Else
                                            If (result = "128") Then
                                                FrmMain.Microstep128Radio.Checked = True
                                            Else
                                                If (result = "256") Then
                                                    FrmMain.Microstep256Radio.Checked = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                PrintLog(milestone & "Microstep: " & result)

                'Send VEA string to read encoder autocorrect status
                'Wait for response
                'If boolean, 1, enable accordingly, disable otherwise
                SendASCII(port, "@" & axis & "VEA")
                result = ReceiveASCII(port)
                ' Only an exact "1" enables auto-correct and colours the label blue; anything else
                ' disables it and colours it red. Unlike its neighbours, this read writes no log
                ' line.
                If (result = "1") Then
                    FrmMain.AutoCorrectVal.Text = "Enabled"
                    FrmMain.AutoCorrectVal.ForeColor = Color.Blue
                    FrmMain.EncAutoOnRadio.Checked = True
                Else
                    FrmMain.AutoCorrectVal.Text = "Disabled"
                    FrmMain.AutoCorrectVal.ForeColor = Color.Red
                    FrmMain.EncAutoOffRadio.Checked = True
                End If

                'Send VED string to read encoder delay
                'Wait for response
                SendASCII(port, "@" & axis & "VED")
                result = ReceiveASCII(port)
                FrmMain.DelayVal.Text = result
                FrmMain.EncDelayIn.Text = result
                PrintLog(milestone & "Encoder Delay: " & result)
                'Send VEM string to read encoder to motor ratio
                'Wait for response
                SendASCII(port, "@" & axis & "VEM")
                result = ReceiveASCII(port)
                FrmMain.MotorRatioVal.Text = result
                FrmMain.MotorRatioIn.Text = result
                PrintLog(milestone & "Encoder Motor Ratio:" & result)

                'Send VER string to read encoder retries
                'Wait for response
                SendASCII(port, "@" & axis & "VER")
                result = ReceiveASCII(port)
                FrmMain.RetriesVal.Text = result
                FrmMain.EncRetriesIn.Text = result
                PrintLog(milestone & "Encoder Retries: " & result)

                'Send VEW string to read encoder window
                'Wait for response
                SendASCII(port, "@" & axis & "VEW")
                result = ReceiveASCII(port)
                FrmMain.WindowVal.Text = result
                FrmMain.EncWindowIn.Text = result
                PrintLog(milestone & "Encoder Window: " & result)


                'INITIALIZE PROFILE VIEW HERE
                SendASCII(port, "@" & axis & "V?")
                result = ReceiveASCII(port)
                ' A reply that does not parse leaves profileSelected at 0, so profile 0 is the one
                ' highlighted.
                Integer.TryParse(result, profileSelected)
                ' Only the matching button and viewer are recoloured. The other two keep whatever
                ' colours they already had, and an index outside 0 to 2 recolours nothing.
                If (profileSelected = 0) Then
                    FrmMain.P0SelectBtn.BackColor = SystemColors.ActiveCaption
                    FrmMain.ProfileRegisterViewer0.BackColor = Color.LightGreen

                Else
                    If (profileSelected = 1) Then
                        FrmMain.P1SelectBtn.BackColor = SystemColors.ActiveCaption
                        FrmMain.ProfileRegisterViewer1.BackColor = Color.LightGreen
                    Else
                        If (profileSelected = 2) Then
                            FrmMain.P2SelectBtn.BackColor = SystemColors.ActiveCaption
                            FrmMain.ProfileRegisterViewer2.BackColor = Color.LightGreen
                        End If
                    End If
                End If
                ' Each pass selects profile i on the drive by sending "SP" plus the index, for
                ' example "@0SP1", then reads that profile's register with "VP". The first
                ' character of the register is the command code and the rest is its parameter.
                For i As Integer = 0 To 2
                    ' A "_" reply (nothing programmed) keeps these, not the previous profile's text.
                    profileType = "N/A"
                    profileCom = "saved."
                    SendASCII(port, "@" & axis & "SP" & i.ToString)

                    ' The SP reply is read and thrown away, keeping one ReceiveASCII for each
                    ' SendASCII so that the VP read that follows takes its own reply.
                    ReceiveASCII(port)
                    SendASCII(port, "@" & axis & "VP")
                    result = ReceiveASCII(port)


                    ' An empty reply makes Substring(0, 1) throw, which ends the whole routine in
                    ' the Catch. A one-character reply gives an empty parameter.
                    profileCode = result.Substring(0, 1)
                    profileParameter = result.Substring(1)

                    ' The command-type and parameter labels show only the active profile. Code "_"
                    ' is shown as a blank type with parameter "0".
                    If i = profileSelected Then
                        If profileCode = "_" Then
                            FrmMain.CmdTypeLbl.Text = " "
                            FrmMain.CmdParamLbl.Text = "0"
                        Else
                            FrmMain.CmdTypeLbl.Text = profileCode
                            FrmMain.CmdParamLbl.Text = profileParameter
                        End If
                    End If

                    ' Decoding examples: "N200" gives "Travel", "200" and "steps. (Relative)".
                    ' "P500" gives "Travel to position", "500" and "(Absolute)". "S2" gives "Move
                    ' the motor", "Counter-Clockwise" and " ". A code that matches no branch, "_"
                    ' included, keeps "N/A", the raw parameter and "saved.".
                    If profileCode = "." Then
                        profileType = " "
                        profileParameter = "No command"
                        profileCom = "saved."
                    Else
                        If profileCode = "N" Then
                            profileType = "Travel"
                            profileCom = "steps. (Relative)"
                        Else
                            If profileCode = "P" Then
                                profileType = "Travel to position"
                                profileCom = "(Absolute)"
                            Else
                                If profileCode = "Z" Then
                                    profileType = "Set Position to"
                                    profileCom = "(Absolute)"
                                Else
                                    If profileCode = "S" Then
                                        profileType = "Move the motor"
                                        ' Only the parameters "1" and "2" are turned into words;
                                        ' any other S parameter is shown exactly as received.
                                        If profileParameter = "1" Then
                                            profileParameter = "Clockwise"
                                        Else
                                            If profileParameter = "2" Then
                                                profileParameter = "Counter-Clockwise"
                                            End If
                                        End If
                                        profileCom = " "
                                    End If
                                End If
                            End If
                        End If
                    End If


                    ' The viewer for index i gets the three decoded lines plus the whole raw
                    ' register, such as "N200", in CmdRegister.
                    If i = 0 Then
                        FrmMain.ProfileRegisterViewer0.CmdExTop.Text = profileType
                        FrmMain.ProfileRegisterViewer0.CmdExMid.Text = profileParameter
                        FrmMain.ProfileRegisterViewer0.CmdExBot.Text = profileCom
                        FrmMain.ProfileRegisterViewer0.CmdRegister.Text = result
                    Else
                        If i = 1 Then
                            FrmMain.ProfileRegisterViewer1.CmdExTop.Text = profileType
                            FrmMain.ProfileRegisterViewer1.CmdExMid.Text = profileParameter
                            FrmMain.ProfileRegisterViewer1.CmdExBot.Text = profileCom
                            FrmMain.ProfileRegisterViewer1.CmdRegister.Text = result
                        Else
                            If i = 2 Then
                                FrmMain.ProfileRegisterViewer2.CmdExTop.Text = profileType
                                FrmMain.ProfileRegisterViewer2.CmdExMid.Text = profileParameter
                                FrmMain.ProfileRegisterViewer2.CmdExBot.Text = profileCom
                                FrmMain.ProfileRegisterViewer2.CmdRegister.Text = result
                            End If
                        End If

                    End If
                Next
                'Fetch System Params
                ' The drive goes back to the selected profile, so later commands and reads reach it.
                SendASCII(port, "@" & axis & "SP" & profileSelected)
                result = ReceiveASCII(port)

                SendASCII(port, "@" & axis & "VS")
                result = ReceiveASCII(port)
                ' The VS reply is a bit mask. Integer.Parse throws on a non-numeric or empty
                ' reply, which lands in the Catch after every earlier control has been filled.
                Dim sys As Integer = Integer.Parse(result)
                ' Each bit sets one radio pair: 8 chooses Soft (otherwise Hard), 4 sets
                ' home-encoder-at-startup, 2 sets autostart and 1 sets zero-encoder. For example,
                ' a reply of "10" is 8 + 2, giving Soft and autostart on, with home and zero off.
                If (sys And 8) = 8 Then
                    FrmMain.HardRadio.Checked = False
                    FrmMain.SoftRadio.Checked = True
                Else
                    FrmMain.HardRadio.Checked = True
                    FrmMain.SoftRadio.Checked = False
                End If

                If (sys And 4) = 4 Then
                    FrmMain.HomeEncStartupOnRadio.Checked = True
                    FrmMain.HomeEncStartupOffRadio.Checked = False
                Else
                    FrmMain.HomeEncStartupOnRadio.Checked = False
                    FrmMain.HomeEncStartupOffRadio.Checked = True
                End If

                If (sys And 2) = 2 Then
                    FrmMain.AutostartOnRadio.Checked = True
                    FrmMain.AutostartOffRadio.Checked = False
                Else
                    FrmMain.AutostartOnRadio.Checked = False
                    FrmMain.AutostartOffRadio.Checked = True
                End If

                If (sys And 1) = 1 Then
                    FrmMain.ZeroEncOnRadio.Checked = True
                    FrmMain.ZeroEncOffRadio.Checked = False
                Else
                    FrmMain.ZeroEncOnRadio.Checked = False
                    FrmMain.ZeroEncOffRadio.Checked = True
                End If
                ' This success line is reached only if every read and parse above finished without
                ' an exception.
                PrintLog("Succesfully Verified Parameters.")

            Catch ex As Exception
                ' The exception itself is not shown, so this line is the only sign of where the
                ' sequence stopped.
                PrintLog("Failed to Verify Parameters. Please try again.")
            End Try
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
    End Sub
    'Used after sending Save Command, to reverify save parameter
    Public Sub VerifyProfileParameters(ByRef port As SerialPort)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' When this port is closed, no reads are made and only the cursor changes.
        If (FrmMain.port.IsOpen) Then
            Dim result As String
            Dim milestone = "Verified "
            Try
                ' This is the same startup query and "Loaded "/"Verified " prefix as in
                ' VerifyParameters.
                If startup = True Then
                    milestone = "Loaded "
                    SendASCII(port, "@" & axis & "@")
                    result = ReceiveASCII(port)

                    If (result = "1") Then
                        PrintLog("Loading EEPROM Config")
                    Else
                        PrintLog("Loading Default Config")
                    End If
                End If

                'Send VBS string to read stepper basespeed
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VBS")
                ' Each reply is copied unconverted into the display and input controls and logged,
                ' as in VerifyParameters.
                result = ReceiveASCII(port)
                FrmMain.BaseSpeedVal.Text = result
                FrmMain.BaseSpeedIn.Text = result
                PrintLog(milestone & "Base Speed: " & result)
                'Send VL string to read stepper mid speed
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VL")
                result = ReceiveASCII(port)
                FrmMain.MidSpeedVal.Text = result
                FrmMain.MidSpeedIn.Text = result
                PrintLog(milestone & "Mid Speed: " & result)
                'Send VMS string to read stepper maxspeed
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VMS")
                result = ReceiveASCII(port)
                FrmMain.MaxSpeedVal.Text = result
                FrmMain.MaxSpeedIn.Text = result
                PrintLog(milestone & "Max Speed: " & result)
                'Send VBA string to read stepper basacceleration
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VBA")
                result = ReceiveASCII(port)
                FrmMain.BaseAccelerationVal.Text = result
                FrmMain.BaseAccelIn.Text = result
                PrintLog(milestone & "Base Acceleration: " & result)
                'Send VMA string to read stepper maxacceleration
                'Wait For Response
                'Pass value to nummeric box
                SendASCII(port, "@" & axis & "VMA")
                result = ReceiveASCII(port)
                FrmMain.MaxAccelerationVal.Text = result
                FrmMain.MaxAccelIn.Text = result
                PrintLog(milestone & "Max Acceleration: " & result)
                'Send VBD string to read stepper basdeceleration
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VBD")
                result = ReceiveASCII(port)
                FrmMain.BaseDecelerationVal.Text = result
                FrmMain.BaseDecelIn.Text = result
                PrintLog(milestone & "Base Deceleration: " & result)
                'Send VMD string to read stepper maxdeceleration
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VMD")
                result = ReceiveASCII(port)
                FrmMain.MaxDecelerationVal.Text = result
                FrmMain.MaxDecelIn.Text = result
                PrintLog(milestone & "Max Deceleration: " & result)
                'Send VTR string to read stepper Run Current
                'Wait for response
                ' Pass value to numeric box and current text
                SendASCII(port, "@" & axis & "VTR")
                result = ReceiveASCII(port)
                ' This uses the same ByRef copy-back as VerifyParameters, so an unparsable reply
                ' sets the bar to 0, and the colour bands are the same.
                Integer.TryParse(result, FrmMain.RunCurrentTrackBar.Value)
                FrmMain.RunCurrentIn.Text = result
                If (FrmMain.RunCurrentTrackBar.Value < 9) Then
                    FrmMain.RunCurrentIn.ForeColor = Color.Aqua
                Else
                    If (FrmMain.RunCurrentTrackBar.Value < 17) Then
                        FrmMain.RunCurrentIn.ForeColor = Color.Green
                    Else
                        If (FrmMain.RunCurrentTrackBar.Value < 21) Then
                            FrmMain.RunCurrentIn.ForeColor = Color.Yellow
                        Else
                            FrmMain.RunCurrentIn.ForeColor = Color.Red

                        End If
                    End If
                End If
                PrintLog(milestone & "Run Current: " & result)
                'Send VTH string to read stepper Hold Current
                'Wait for response
                ' Pass value to numeric box and current text
                SendASCII(port, "@" & axis & "VTH")
                result = ReceiveASCII(port)
                ' The hold-current bar gets the same parsing and colour bands as the run-current
                ' bar above.
                Integer.TryParse(result, FrmMain.HoldCurrentTrackBar.Value)
                FrmMain.HoldCurrentIn.Text = result
                If (FrmMain.HoldCurrentTrackBar.Value < 9) Then
                    FrmMain.HoldCurrentIn.ForeColor = Color.Aqua
                Else
                    If (FrmMain.HoldCurrentTrackBar.Value < 17) Then
                        FrmMain.HoldCurrentIn.ForeColor = Color.Green
                    Else
                        If (FrmMain.HoldCurrentTrackBar.Value < 21) Then
                            FrmMain.HoldCurrentIn.ForeColor = Color.Yellow
                        Else
                            FrmMain.HoldCurrentIn.ForeColor = Color.Red
                        End If
                    End If
                End If
                PrintLog(milestone & "Hold Current: " & result)
                'Send VZ string to read stepper position
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VZ")
                result = ReceiveASCII(port)
                FrmMain.PositionVal.Text = result
                PrintLog(milestone & "Position: " & result)
                'Send VEP string to read encoder position
                'Wait for response
                ' Pass value to numeric box
                SendASCII(port, "@" & axis & "VEP")
                result = ReceiveASCII(port)
                FrmMain.EncPositionVal.Text = result
                PrintLog(milestone & "Encoder Position: " & result)

                'Send VT string read output enabled
                'Wait for response
                'Determine if output is enabled
                SendASCII(port, "@" & axis & "VT")
                result = ReceiveASCII(port)
                If (result = "1") Then
                    FrmMain.MotorCurrentVal.Text = "On"
                    FrmMain.CurOnRadio.Checked = True
                    FrmMain.CurOffRadio.Checked = False
                    PrintLog(milestone & "Motor Current: On")
                Else
                    FrmMain.MotorCurrentVal.Text = "Off"
                    FrmMain.CurOffRadio.Checked = True
                    FrmMain.CurOnRadio.Checked = False
                    PrintLog(milestone & "Motor Current: Off")
                End If
                'Send VD string to read direction
                'Wait for response
                'If clockwise, set upon clockwise radio of the panel to true and set backward radio to false
                'Else do the opposite
                SendASCII(port, "@" & axis & "VD")
                result = ReceiveASCII(port)
                If (result = "1") Then
                    FrmMain.DirectionVal.Text = "CW"
                    FrmMain.DirForwardRadio.Checked = True
                    FrmMain.DirBackwardRadio.Checked = False
                    PrintLog(milestone & "Direction: CW")
                Else
                    FrmMain.DirectionVal.Text = "CCW"
                    FrmMain.DirBackwardRadio.Checked = True
                    FrmMain.DirForwardRadio.Checked = False
                    PrintLog(milestone & "Direction: CCW")
                End If
                'Send V/ string to read microstep
                'Wait for response
                SendASCII(port, "@" & axis & "V/")
                result = ReceiveASCII(port)
                ' As before, the raw reply is displayed first, and a value outside 1 to 256 leaves
                ' the microstep radios as they were.
                FrmMain.MicrostepVal.Text = result
                If (result = "1") Then
                    FrmMain.Microstep1Radio.Checked = True
                Else
                    If (result = "2") Then
                        FrmMain.Microstep2Radio.Checked = True
                    Else
                        If (result = "4") Then
                            FrmMain.Microstep4Radio.Checked = True
                        Else
                            If (result = "8") Then
                                FrmMain.Microstep8Radio.Checked = True
                            Else
                                If (result = "16") Then
                                    FrmMain.Microstep16Radio.Checked = True
                                Else
                                    If (result = "32") Then
                                        FrmMain.Microstep32Radio.Checked = True
                                    Else
                                        If (result = "64") Then
                                            FrmMain.Microstep64Radio.Checked = True
                                        Else
                                            If (result = "128") Then
                                                FrmMain.Microstep128Radio.Checked = True
                                            Else
                                                If (result = "256") Then
                                                    FrmMain.Microstep256Radio.Checked = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                PrintLog(milestone & "Microstep: " & result)

                'Send VEA string to read encoder autocorrect status
                'Wait for response
                'If boolean, 1, enable accordingly, disable otherwise
                SendASCII(port, "@" & axis & "VEA")
                result = ReceiveASCII(port)
                If (result = 1.0) Then
                    FrmMain.AutoCorrectVal.Text = "Enabled"
                    FrmMain.EncAutoOnRadio.Checked = True
                Else
                    FrmMain.AutoCorrectVal.Text = "Disabled"
                    FrmMain.EncAutoOffRadio.Checked = True
                End If

                'Send VED string to read encoder delay
                'Wait for response
                SendASCII(port, "@" & axis & "VED")
                result = ReceiveASCII(port)
                FrmMain.DelayVal.Text = result
                FrmMain.EncDelayIn.Text = result
                PrintLog(milestone & "Encoder Delay: " & result)
                'Send VEM string to read encoder to motor ratio
                'Wait for response
                SendASCII(port, "@" & axis & "VEM")
                result = ReceiveASCII(port)
                ' Only the display label is updated here; MotorRatioIn keeps its current value.
                FrmMain.MotorRatioVal.Text = result
                PrintLog(milestone & "Encoder Motor Ratio:" & result)

                'Send VER string to read encoder retries
                'Wait for response
                SendASCII(port, "@" & axis & "VER")
                result = ReceiveASCII(port)
                FrmMain.RetriesVal.Text = result
                FrmMain.EncRetriesIn.Text = result
                PrintLog(milestone & "Encoder Retries: " & result)

                'Send VEW string to read encoder window
                'Wait for response
                SendASCII(port, "@" & axis & "VEW")
                result = ReceiveASCII(port)
                FrmMain.WindowVal.Text = result
                FrmMain.EncWindowIn.Text = result
                PrintLog(milestone & "Encoder Window: " & result)

                'INITIALIZE PROFILE VIEW HERE

                Dim profileCode As String = "_"
                Dim profileParameter As String = "0"
                Dim profileType As String = "N/A"
                Dim profileCom As String = "saved."

                ' No SP is sent first, so VP returns the register of whichever profile the drive
                ' has selected at this moment.
                SendASCII(port, "@" & axis & "VP")
                result = ReceiveASCII(port)

                ' An empty reply throws here and ends the routine in the Catch, as in the loop of
                ' VerifyParameters.
                profileCode = result.Substring(0, 1)
                profileParameter = result.Substring(1)

                ' Unlike the loop in VerifyParameters, the command labels are updated
                ' unconditionally, since only one profile is read.
                If profileCode = "_" Then
                    FrmMain.CmdTypeLbl.Text = " "
                    FrmMain.CmdParamLbl.Text = "0"
                Else
                    FrmMain.CmdTypeLbl.Text = profileCode
                    FrmMain.CmdParamLbl.Text = profileParameter
                End If

                ' This is the same decoding table as in VerifyParameters: the code picks the type
                ' and trailing text, and S parameters "1" and "2" become directions.
                If profileCode = "." Then
                    profileType = " "
                    profileParameter = "No command"
                    profileCom = "saved."
                Else
                    If profileCode = "N" Then
                        profileType = "Travel"
                        profileCom = "steps. (Relative)"
                    Else
                        If profileCode = "P" Then
                            profileType = "Travel to position"
                            profileCom = "(Absolute)"
                        Else
                            If profileCode = "Z" Then
                                profileType = "Set Position to"
                                profileCom = "(Absolute)"
                            Else
                                If profileCode = "S" Then
                                    profileType = "Move the motor"
                                    If profileParameter = "1" Then
                                        profileParameter = "Clockwise"
                                    Else
                                        If profileParameter = "2" Then
                                            profileParameter = "Counter-Clockwise"
                                        End If
                                    End If
                                    profileCom = " "
                                End If
                            End If
                        End If
                    End If
                End If

                ' profileSelected picks the viewer to update. CmdRegister is not touched here, so
                ' it keeps the raw text from the last full verify.
                If profileSelected = 0 Then
                    FrmMain.ProfileRegisterViewer0.CmdExTop.Text = profileType
                    FrmMain.ProfileRegisterViewer0.CmdExMid.Text = profileParameter
                    FrmMain.ProfileRegisterViewer0.CmdExBot.Text = profileCom
                Else
                    If profileSelected = 1 Then
                        FrmMain.ProfileRegisterViewer1.CmdExTop.Text = profileType
                        FrmMain.ProfileRegisterViewer1.CmdExMid.Text = profileParameter
                        FrmMain.ProfileRegisterViewer1.CmdExBot.Text = profileCom
                    Else
                        If profileSelected = 2 Then
                            FrmMain.ProfileRegisterViewer2.CmdExTop.Text = profileType
                            FrmMain.ProfileRegisterViewer2.CmdExMid.Text = profileParameter
                            FrmMain.ProfileRegisterViewer2.CmdExBot.Text = profileCom
                        End If
                    End If
                End If

                PrintLog("Succesfully Verified Parameters.")

            Catch ex As Exception
                PrintLog("Failed to Verify Parameters. Please try again.")
            End Try

        End If

        ' The cursor is reset here whether the reads finished, failed into the Catch or were
        ' skipped because the port was closed.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Appends a timestamped line to LogBox and scrolls to it. If more than 15 seconds have passed
    ''' since the previous entry, an idle marker goes in first.
    ''' </summary>
    Public Sub PrintLog(ByVal logMsg As String)
        Dim currentTime = DateTime.Now
        Dim idleTime As TimeSpan
        ' An empty log gets no marker, because there is no earlier entry for savedTime to measure
        ' from.
        If FrmMain.LogBox.Items.Count <> 0 Then
            idleTime = currentTime - savedTime
            ' For example, a previous entry at 10:00:00 and a new one at 10:00:40.7 give a gap of
            ' 40.7 seconds, and Fix truncates it to "-- Idle for 40 Sec --". A gap of exactly 15
            ' seconds adds no marker.
            If idleTime.TotalSeconds > 15 Then
                FrmMain.LogBox.Items.Add("-- Idle for " & CInt(Fix(idleTime.TotalSeconds)) & " Sec --")
            End If
        End If
        ' ToLongTimeString formats the time with the current culture's long time pattern, so the
        ' bracketed stamp differs between locales.
        Dim logEntry As String = "[" & currentTime.ToLongTimeString() & "] " & logMsg
        FrmMain.LogBox.Items.Add(logEntry)
        ' savedTime is read again after the add, so it can be a little later than the time printed
        ' in the entry. The next idle check measures from this later moment.
        savedTime = DateTime.Now
        ' Setting TopIndex to the last index scrolls the list so the newest entry, not any idle
        ' marker, is at the top of the visible area.
        FrmMain.LogBox.TopIndex = FrmMain.LogBox.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Sets the selected profile's viewer label to "Saved" in blue or "Unsaved" in red and stores
    ''' the same Boolean in that profile's flag. The other two profiles are untouched, and a
    ''' profileSelected outside 0 to 2 changes nothing.
    ''' </summary>
    Public Sub MarkSaveState(ByVal SaveState As Boolean)
        If SaveState = True Then
            If profileSelected = 0 Then
                FrmMain.ProfileRegisterViewer0.ProfileSaveStat.Text = "Saved"
                FrmMain.ProfileRegisterViewer0.ProfileSaveStat.ForeColor = Color.Blue
                p0SaveState = True
            Else
                If profileSelected = 1 Then
                    FrmMain.ProfileRegisterViewer1.ProfileSaveStat.Text = "Saved"
                    FrmMain.ProfileRegisterViewer1.ProfileSaveStat.ForeColor = Color.Blue
                    p1SaveState = True
                Else
                    If profileSelected = 2 Then
                        FrmMain.ProfileRegisterViewer2.ProfileSaveStat.Text = "Saved"
                        FrmMain.ProfileRegisterViewer2.ProfileSaveStat.ForeColor = Color.Blue
                        p2SaveState = True
                    End If
                End If
            End If
        Else
            If profileSelected = 0 Then
                FrmMain.ProfileRegisterViewer0.ProfileSaveStat.Text = "Unsaved"
                FrmMain.ProfileRegisterViewer0.ProfileSaveStat.ForeColor = Color.Red
                p0SaveState = False
            Else
                If profileSelected = 1 Then
                    FrmMain.ProfileRegisterViewer1.ProfileSaveStat.Text = "Unsaved"
                    FrmMain.ProfileRegisterViewer1.ProfileSaveStat.ForeColor = Color.Red
                    p1SaveState = False
                Else
                    If profileSelected = 2 Then
                        FrmMain.ProfileRegisterViewer2.ProfileSaveStat.Text = "Unsaved"
                        FrmMain.ProfileRegisterViewer2.ProfileSaveStat.ForeColor = Color.Red
                        p2SaveState = False
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub CalculateEncMotorRatio()
        If connected Then
            Try
                ' The `/` operator on these Integers produces a Double, so 1000 lines, 200 steps
                ' and microstep 16 give 4000 / 3200 = 1.25. A zero denominator gives Infinity or
                ' NaN rather than an exception. The multiplications are done in Integer, so an
                ' overflow there throws, the Catch swallows it, and the previous result and label
                ' remain.
                motorRatioResult = (encoderLines * 4) / (stepsPerRev * microstep)
                ' The ratio is formatted with the current culture, so the decimal separator
                ' follows the user's locale.
                FrmMain.MotorRatioCalcLbl.Text = "Motor Ratio: " & motorRatioResult.ToString
            Catch ex As Exception

            End Try
        End If
    End Sub


End Module
