' Drives one stepper axis over a serial link from a Windows form: each button, slider, radio
' button and text box handler builds an ASCII command of the form "@" + axis + mnemonic + value
' and sends it through the Communication module on one shared port. Most setting changes clear the
' port, send the set command, pause 50 ms, send a matching "V" query and copy the reply into the
' display, then call MarkSaveState(False) to flag the profile unsaved. Handlers act only while the
' shared connected flag is true and raise busy around each exchange. Only the Setup handlers also
' refuse to run while busy is set.
Imports System.Threading.Thread
Imports System.Diagnostics.Process
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Global Variables"
    ''' <summary>
    ''' One SerialPort is shared by every handler and by the Communication calls. Its name and baud
    ''' rate are read from comPort and baudRate when the form instance is created. It uses 8 data
    ''' bits, no parity, one stop bit, no handshake, CRLF line endings, and 200 ms read and write
    ''' timeouts.
    ''' </summary>
    Friend WithEvents port As New IO.Ports.SerialPort With {
            .PortName = comPort,
            .BaudRate = baudRate,
            .DataBits = 8,
            .Parity = IO.Ports.Parity.None,
            .StopBits = IO.Ports.StopBits.One,
            .Handshake = IO.Ports.Handshake.None,
            .NewLine = vbCrLf,
            .ReadTimeout = 200,
            .WriteTimeout = 200
        }
    ''' <summary>
    ''' Holds the most recent reply read from the controller; every query handler overwrites it, so
    ''' it only reflects the last exchange.
    ''' </summary>
    Dim receivedValue As String = String.Empty
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Initialization"
    ''' <summary>
    ''' All profile state here is set locally in the form; nothing is sent to the controller until
    ''' Communication.AutoConnect is given the shared port at the end.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Program start up settings and commands

        'Initialize profiles labels
        ProfileRegisterViewer0.profileTitle.Text = "Profile 0 (Autostart)"
        ' profileNum ties each viewer to the controller profile index it represents: 0 for the
        ' autostart profile, 1 and 2 for the indexed ones.
        ProfileRegisterViewer0.profileNum = 0

        ProfileRegisterViewer1.profileTitle.Text = "Profile 1 (Index 1)"
        ProfileRegisterViewer1.profileNum = 1

        ProfileRegisterViewer2.profileTitle.Text = "Profile 2 (Index 2)"
        ProfileRegisterViewer2.profileNum = 2

        'Initialize profile save status
        ProfileRegisterViewer0.profileSaveStatus = True
        ' The "Saved" text and blue colour are set together with profileSaveStatus, as
        ' SaveAllBtn_Click also does, so the flag and the label agree at start-up.
        ProfileRegisterViewer0.ProfileSaveStat.Text = "Saved"
        ProfileRegisterViewer0.ProfileSaveStat.ForeColor = Color.Blue

        ProfileRegisterViewer1.profileSaveStatus = True
        ProfileRegisterViewer1.ProfileSaveStat.Text = "Saved"
        ProfileRegisterViewer1.ProfileSaveStat.ForeColor = Color.Blue

        ProfileRegisterViewer2.profileSaveStatus = True
        ProfileRegisterViewer2.ProfileSaveStat.Text = "Saved"
        ProfileRegisterViewer2.ProfileSaveStat.ForeColor = Color.Blue

        'Initialize Profile variable
        profileSelected = 0

        'Set Program Selector to index 0
        ProgramCmdIn.SelectedIndex = 0

        'Auto-connect if COM port is selected and connection is successful
        Communication.AutoConnect(port)

    End Sub

    ''' <summary>
    ''' Closes the serial port first, then calls Application.Exit, which also closes any other open
    ''' forms such as the COM port, axis or about windows.
    ''' </summary>
    Private Sub FrmMain_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        port.Close()
        Application.Exit()
    End Sub
#End Region

#Region "Communication"
    ''' <summary>
    ''' Opening and closing are delegated to Communication; apart from FormClosed, the form itself
    ''' never calls Open or Close on the port.
    ''' </summary>
    Private Sub ConnectBtn_Click(sender As Object, e As EventArgs) Handles ConnectBtn.Click
        'Connect to port
        Communication.ConnectPort(port)
    End Sub

    Private Sub DisconnectBtn_Click(sender As Object, e As EventArgs) Handles DisconnectBtn.Click
        'Disconnect from port
        Communication.DisconnectPort(port)
    End Sub

    ''' <summary>
    ''' The settings and about windows are shown modelessly with Show, so the main form stays usable
    ''' while they are open.
    ''' </summary>
    Private Sub ComPortToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ComPortToolStripMenuItem.Click
        FrmComPortSetting.Show()
    End Sub

    Private Sub SelectAxisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAxisToolStripMenuItem.Click
        FrmAxis.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        FrmAbout.Show()
    End Sub

#End Region

#Region "User Interface"
    ''' <summary>
    ''' Shared by every whole-number box. Control keys such as Backspace always pass. A digit passes
    ''' only while the box holds fewer than 10 characters, and the limit counts the whole text,
    ''' selected characters included. Anything else, including '-' and '.', is swallowed by setting
    ''' Handled.
    ''' </summary>
    Private Sub IntegerTextInput_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BaseSpeedIn.KeyPress, MidSpeedIn.KeyPress, MaxSpeedIn.KeyPress, BaseAccelIn.KeyPress, MaxAccelIn.KeyPress, BaseDecelIn.KeyPress, MaxDecelIn.KeyPress, EncDelayIn.KeyPress, EncWindowIn.KeyPress, EncRetriesIn.KeyPress, StepsPerRevBox.KeyPress, RevolutionsIn.KeyPress, EncLinesBox.KeyPress
        Dim box As TextBox = CType(sender, TextBox)
        If Not Char.IsControl(e.KeyChar) AndAlso Not (Char.IsDigit(e.KeyChar) And box.TextLength < 10) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, control keys and one decimal point. A '.' is rejected once the text already
    ''' contains one, so "1.5" can be typed but a second '.' after it cannot. There is no length
    ''' limit and no minus sign.
    ''' </summary>
    Private Sub DoubleTextInput_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MotorRatioIn.KeyPress, LeadPitchBox.KeyPress, DistanceBox.KeyPress
        Dim box As TextBox = CType(sender, TextBox)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> "." OrElse box.Text.Contains(".") Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub SetSpeedBtn_Click(sender As Object, e As EventArgs) Handles SetSpeedBtn.Click
        If connected Then
            busy = True

            ' Any input still waiting on the port, for example after commands that are sent
            ' without reading a reply, is discarded once before the first query of this click.
            Communication.ClearBuffer(port)

            If BaseSpeedIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "BS" + BaseSpeedIn.Text)
                ' The 50 ms pause blocks the UI thread and separates the set command from the
                ' query that reads it back.
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VBS")
                receivedValue = Communication.ReceiveASCII(port)

                BaseSpeedVal.Text = receivedValue
                BaseSpeedIn.Text = receivedValue

                PrintLog("Base Speed Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Base Speed input is empty.")
            End If

            If MidSpeedIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "L" + MidSpeedIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VL")
                receivedValue = Communication.ReceiveASCII(port)

                MidSpeedVal.Text = receivedValue
                ' Assigning the reply to MidSpeedIn.Text raises MidSpeedIn_TextChanged when the
                ' text changes, so the acceleration and deceleration boxes follow the value the
                ' controller reported.
                MidSpeedIn.Text = receivedValue

                PrintLog("Mid Speed Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Mid Threshold input is empty.")
            End If

            If MaxSpeedIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "MS" + MaxSpeedIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VMS")
                receivedValue = Communication.ReceiveASCII(port)

                MaxSpeedVal.Text = receivedValue
                MaxSpeedIn.Text = receivedValue

                PrintLog("Max Speed Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Max Speed input is empty.")
            End If

            ' Runs even when every box was empty and nothing was sent, so any click while
            ' connected flags the profile unsaved.
            MarkSaveState(False)

            busy = False
        End If
    End Sub

    ''' <summary>
    ''' Compares the exact text, whether typed or written back from a reply. "0" disables the base
    ''' acceleration and deceleration boxes, while "00" or an empty box leaves them enabled. Runs
    ''' whether or not the port is connected.
    ''' </summary>
    Private Sub MidSpeedIn_TextChanged(sender As Object, e As EventArgs) Handles MidSpeedIn.TextChanged
        ' Disable accel/deceleration if the Mid Speed threshold is 0
        If MidSpeedIn.Text.Equals("0") Then
            BaseAccelIn.Enabled = False
            BaseDecelIn.Enabled = False
        Else
            BaseAccelIn.Enabled = True
            BaseDecelIn.Enabled = True
        End If
    End Sub

    Private Sub SetAccelBtn_Click(sender As Object, e As EventArgs) Handles SetAccelBtn.Click
        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            If BaseAccelIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "BA" + BaseAccelIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VBA")
                receivedValue = Communication.ReceiveASCII(port)

                BaseAccelerationVal.Text = receivedValue
                BaseAccelIn.Text = receivedValue

                PrintLog("Base Acceleration Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Base Acceleration input is empty.")
            End If

            If MaxAccelIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "MA" + MaxAccelIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VMA")
                receivedValue = Communication.ReceiveASCII(port)

                MaxAccelerationVal.Text = receivedValue
                MaxAccelIn.Text = receivedValue

                PrintLog("Max Acceleration Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Max Acceleration input is empty.")
            End If

            MarkSaveState(False)

            busy = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors SetAccelBtn_Click for base (BD/VBD) and max (MD/VMD) deceleration. BaseDecelIn is
    ''' likewise sent whenever it has text, even while disabled.
    ''' </summary>
    Private Sub SetDecelBtn_Click(sender As Object, e As EventArgs) Handles SetDecelBtn.Click
        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            If BaseDecelIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "BD" + BaseDecelIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VBD")
                receivedValue = Communication.ReceiveASCII(port)

                BaseDecelerationVal.Text = receivedValue
                BaseDecelIn.Text = receivedValue

                PrintLog("Base Deceleration Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Base Deceleration input is empty.")
            End If

            If MaxDecelIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "MD" + MaxDecelIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VMD")
                receivedValue = Communication.ReceiveASCII(port)

                MaxDecelerationVal.Text = receivedValue
                MaxDecelIn.Text = receivedValue

                PrintLog("Max Deceleration Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Max Deceleration input is empty.")
            End If

            MarkSaveState(False)

            busy = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the run current as soon as the slider moves, with no pause and no read-back. The text
    ''' colour grades the value: below 9 aqua, 9 to 16 green, 17 to 21 yellow, and 22 and up red.
    ''' For example, 18 fails the first two tests and passes &lt; 22, giving yellow.
    ''' </summary>
    Private Sub RunCurrentTrackBar_Scroll(sender As Object, e As EventArgs) Handles RunCurrentTrackBar.Scroll

        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            Communication.SendASCII(port, "@" + axis + "TR" + CStr(RunCurrentTrackBar.Value))
            RunCurrentIn.Text = CStr(RunCurrentTrackBar.Value)

            If RunCurrentTrackBar.Value < 9 Then
                RunCurrentIn.ForeColor = Color.Aqua
            ElseIf RunCurrentTrackBar.Value < 17 Then
                RunCurrentIn.ForeColor = Color.Green
            ElseIf RunCurrentTrackBar.Value < 22 Then
                RunCurrentIn.ForeColor = Color.Yellow
            Else
                RunCurrentIn.ForeColor = Color.Red
            End If
            busy = False
        Else
            ' Offline, only the number is mirrored; the colour keeps whatever it was last set to
            ' while connected.
            RunCurrentIn.Text = CStr(RunCurrentTrackBar.Value)
        End If

        ' Sits outside the connected check, so moving the slider offline also flags the profile
        ' unsaved.
        MarkSaveState(False)
    End Sub

    ''' <summary>
    ''' Swallows every key, Backspace included, so the box cannot be edited by typing and its text
    ''' normally comes from the slider.
    ''' </summary>
    Private Sub RunCurrentIn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RunCurrentIn.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' On leaving the box, the text is pushed into the slider and sent as TR, followed by a VTR
    ''' query whose reply is only logged. Unlike the scroll handler, the colour is not updated and
    ''' the profile is not flagged unsaved. CInt on the text relies on the box holding a whole
    ''' number within the slider's range.
    ''' </summary>
    Private Sub RunCurrentIn_Leave(sender As Object, e As EventArgs) Handles RunCurrentIn.Leave
        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            If RunCurrentIn.TextLength > 0 Then
                RunCurrentTrackBar.Value = CInt(RunCurrentIn.Text)
                Communication.SendASCII(port, "@" + axis + "TR" + CStr(RunCurrentTrackBar.Value))

                Communication.SendASCII(port, "@" + axis + "VTR")
                receivedValue = Communication.ReceiveASCII(port)

                RunCurrentTrackBar.Value = CInt(RunCurrentIn.Text)

                PrintLog("Run Current Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Run Current input is empty.")
            End If

            busy = False
        ElseIf RunCurrentIn.TextLength > 0 Then
            RunCurrentTrackBar.Value = CInt(RunCurrentIn.Text)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the run-current slider, this sends TH and immediately queries VTH with no pause
    ''' between them. The reply is stored but not displayed, because the box is filled from the
    ''' slider value. The colour thresholds match RunCurrentTrackBar_Scroll.
    ''' </summary>
    Private Sub HoldCurrentTrackBar_Scroll(sender As Object, e As EventArgs) Handles HoldCurrentTrackBar.Scroll

        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            Communication.SendASCII(port, "@" + axis + "TH" + CStr(HoldCurrentTrackBar.Value))
            Communication.SendASCII(port, "@" + axis + "VTH")
            receivedValue = Communication.ReceiveASCII(port)
            HoldCurrentIn.Text = CStr(HoldCurrentTrackBar.Value)

            If HoldCurrentTrackBar.Value < 9 Then
                HoldCurrentIn.ForeColor = Color.Aqua
            ElseIf HoldCurrentTrackBar.Value < 17 Then
                HoldCurrentIn.ForeColor = Color.Green
            ElseIf HoldCurrentTrackBar.Value < 22 Then
                HoldCurrentIn.ForeColor = Color.Yellow
            Else
                HoldCurrentIn.ForeColor = Color.Red
            End If

            busy = False
        Else
            HoldCurrentIn.Text = CStr(HoldCurrentTrackBar.Value)
        End If

        MarkSaveState(False)
    End Sub

    Private Sub HoldCurrentIn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles HoldCurrentIn.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Follows the same flow as RunCurrentIn_Leave with TH/VTH, except that the controller's reply
    ''' replaces the box text.
    ''' </summary>
    Private Sub HoldCurrentIn_Leave(sender As Object, e As EventArgs) Handles HoldCurrentIn.Leave
        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            If HoldCurrentIn.TextLength > 0 Then
                HoldCurrentTrackBar.Value = CInt(HoldCurrentIn.Text)
                Communication.SendASCII(port, "@" + axis + "TH" + CStr(HoldCurrentTrackBar.Value))
                Communication.SendASCII(port, "@" + axis + "VTH")
                receivedValue = Communication.ReceiveASCII(port)
                HoldCurrentIn.Text = receivedValue
                PrintLog("Hold Current Changed: " & receivedValue)
            Else
                PrintLog("ERROR: Hold Current input is empty.")
            End If

            busy = False
        ElseIf HoldCurrentIn.TextLength > 0 Then
            HoldCurrentTrackBar.Value = CInt(HoldCurrentIn.Text)
        End If
    End Sub

    ''' <summary>
    ''' The count is written with N and confirmed with VN before GN starts the move, and the reply
    ''' replaces the box text. Unlike the settings handlers, this does not flag the profile unsaved.
    ''' </summary>
    Private Sub GoNumStepsBtn_Click(sender As Object, e As EventArgs) Handles GoNumStepsBtn.Click
        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            If NumStepsIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "N" + NumStepsIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VN")
                receivedValue = Communication.ReceiveASCII(port)
                NumStepsIn.Text = receivedValue
                PrintLog("Number of Steps Changed: " & receivedValue)
                Communication.SendASCII(port, "@" + axis + "GN")
                PrintLog("Moving number of steps.")
            Else
                PrintLog("ERROR: Number of Steps input is empty.")
            End If

            busy = False
        End If
    End Sub

    ''' <summary>
    ''' AndAlso binds tighter than OrElse, so a key passes when it is a digit, or when it is '-'
    ''' typed at position 0 while no '-' is present yet. Both are refused once the text reaches 10
    ''' characters, and a leading '-' counts towards that limit. Example: typing '-' before "250"
    ''' gives "-250", but a second '-' is rejected.
    ''' </summary>
    Private Sub PositionIn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PositionIn.KeyPress
        If Not Char.IsControl(e.KeyChar) Then  '** checks for Backspace & other control keys
            If PositionIn.TextLength >= 10 OrElse _ '** limit length to 10 numeric chars (max encoder value)
            Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c AndAlso _
                 PositionIn.SelectionStart = 0 AndAlso Not PositionIn.Text.Contains("-")) Then
                '** only allow a single "-" at the start
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Integer.TryParse gates the send: empty text and values outside the Integer range fail. A
    ''' 10-digit entry such as 9999999999 therefore shows "Invalid Number" and nothing is sent. A
    ''' valid position is loaded with P, and 50 ms later GP starts the move, with no read-back.
    ''' </summary>
    Private Sub GoToPositionBtn_Click(sender As Object, e As EventArgs) Handles GoToPositionBtn.Click
        If connected Then
            busy = True

            Dim num As Integer
            If Integer.TryParse(PositionIn.Text, num) Then
                Communication.ClearBuffer(port)

                If PositionIn.TextLength > 0 Then
                    Communication.SendASCII(port, "@" + axis + "P" + PositionIn.Text)
                    Sleep(50)
                    PrintLog("Moving to Position: " & PositionIn.Text)
                    Communication.SendASCII(port, "@" + axis + "GP")
                Else
                    PrintLog("ERROR: Input field is empty.")
                End If
            Else
                MessageBox.Show("Invalid Number")
            End If

            busy = False
        End If

    End Sub

    ''' <summary>
    ''' Uses the same filter as PositionIn_KeyPress, applied to the box whose value is sent with Z.
    ''' </summary>
    Private Sub SetPositionIn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SetPositionIn.KeyPress
        If Not Char.IsControl(e.KeyChar) Then  '** checks for Backspace & other control keys
            If SetPositionIn.TextLength >= 10 OrElse _ '** limit length to 10 numeric chars (max encoder value)
            Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c AndAlso _
                 SetPositionIn.SelectionStart = 0 AndAlso Not SetPositionIn.Text.Contains("-")) Then
                '** only allow a single "-" at the start
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The VZ reply updates both this input box and the PositionVal display. The text is sent as
    ''' typed, without the Integer parse used by GoToPositionBtn_Click, and the profile is not
    ''' flagged unsaved.
    ''' </summary>
    Private Sub SetPositionBtn_Click(sender As Object, e As EventArgs) Handles SetPositionBtn.Click
        If connected Then
            busy = True

            Communication.ClearBuffer(port)

            If SetPositionIn.TextLength > 0 Then
                Communication.SendASCII(port, "@" + axis + "Z" + SetPositionIn.Text)
                Sleep(50)

                Communication.SendASCII(port, "@" + axis + "VZ")
                receivedValue = Communication.ReceiveASCII(port)

                SetPositionIn.Text = receivedValue
                PositionVal.Text = receivedValue
                PrintLog("Position Set: " & receivedValue)
            Else
                PrintLog("ERROR: Input field is empty.")
            End If

            busy = False
        End If
    End Sub

    ''' <summary>
    ''' The three homing buttons differ only in the digit after H (0, 1 or 2). They send without
    ''' clearing the port, reading a reply or setting busy.
    ''' </summary>
    Private Sub ZeroHomeBtn_Click(sender As Object, e As EventArgs) Handles ZeroHomeBtn.Click
        If connected Then
            Communication.SendASCII(port, "@" + axis + "H0")
            PrintLog("Zero Home Activated.")
        End If
    End Sub

    Private Sub HomeBtn_Click(sender As Object, e As EventArgs) Handles HomeBtn.Click
        If connected Then
            Communication.SendASCII(port, "@" + axis + "H1")
            PrintLog("Home with Switch Activated.")
        End If
    End Sub

    Private Sub SoftHomeBtn_Click(sender As Object, e As EventArgs) Handles SoftHomeBtn.Click
        If connected Then
            Communication.SendASCII(port, "@" + axis + "H2")
            PrintLog("Soft Home Activated.")
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the radio being cleared and the one being set, so the Checked
    ''' test makes only the newly selected radio send. The label shows this radio's fixed value, not
    ''' the V/ reply. microstep is assigned before CalculateEncMotorRatio runs, so the ratio sees
    ''' the new resolution. Offline, the radio changes but microstep is left as it was.
    ''' </summary>
    Private Sub Microstep1Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep1Radio.CheckedChanged
        If connected Then
            If Microstep1Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/1")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "1"
                PrintLog("Microstep changed: 1")
                microstep = 1
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 2.
    ''' </summary>
    Private Sub Microstep2Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep2Radio.CheckedChanged
        If connected Then
            If Microstep2Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/2")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "2"
                PrintLog("Microstep changed: 2")
                microstep = 2
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 4.
    ''' </summary>
    Private Sub Microstep4Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep4Radio.CheckedChanged
        If connected Then
            If Microstep4Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/4")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "4"
                PrintLog("Microstep changed: 4")
                microstep = 4
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 8.
    ''' </summary>
    Private Sub Microstep8Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep8Radio.CheckedChanged
        If connected Then
            If Microstep8Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/8")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "8"
                PrintLog("Microstep changed: 8")
                microstep = 8
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 16.
    ''' </summary>
    Private Sub Microstep16Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep16Radio.CheckedChanged
        If connected Then
            If Microstep16Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/16")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "16"
                PrintLog("Microstep changed: 16")
                microstep = 16
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 32.
    ''' </summary>
    Private Sub Microstep32Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep32Radio.CheckedChanged
        If connected Then
            If Microstep32Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/32")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "32"
                PrintLog("Microstep changed: 32")
                microstep = 32
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 64.
    ''' </summary>
    Private Sub Microstep64Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep64Radio.CheckedChanged
        If connected Then
            If Microstep64Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/64")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "64"
                PrintLog("Microstep changed: 64")
                microstep = 64
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 128.
    ''' </summary>
    Private Sub Microstep128Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep128Radio.CheckedChanged
        If connected Then
            If Microstep128Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/128")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "128"
                PrintLog("Microstep changed: 128")
                microstep = 128
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as Microstep1Radio_CheckedChanged with a resolution of 256.
    ''' </summary>
    Private Sub Microstep256Radio_CheckedChanged(sender As Object, e As EventArgs) Handles Microstep256Radio.CheckedChanged
        If connected Then
            If Microstep256Radio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "/256")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "V/")
                receivedValue = Communication.ReceiveASCII(port)
                MicrostepVal.Text = "256"
                PrintLog("Microstep changed: 256")
                microstep = 256
                Call CalculateEncMotorRatio()
                MarkSaveState(False)
                busy = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends T1 and stores the VT reply, but the labels are set from fixed text, with the status
    ''' bar showing Brake in red.
    ''' </summary>
    Private Sub CurOnRadio_CheckedChanged(sender As Object, e As EventArgs) Handles CurOnRadio.CheckedChanged
        If connected Then
            If CurOnRadio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "T1")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "VT")
                receivedValue = Communication.ReceiveASCII(port)
                MotorCurrentVal.Text = "On"
                MotorStatusTS.Text = "Brake"
                MotorStatusTS.ForeColor = Color.Red
                PrintLog("Motor Current On.")
                MarkSaveState(False)
                busy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of CurOnRadio_CheckedChanged: sends T0 and shows Freewheel in aqua.
    ''' </summary>
    Private Sub CurOffRadio_CheckedChanged(sender As Object, e As EventArgs) Handles CurOffRadio.CheckedChanged
        If connected Then
            If CurOffRadio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "T0")
                Sleep(50)
                Communication.SendASCII(port, "@" + axis + "VT")
                receivedValue = Communication.ReceiveASCII(port)
                MotorCurrentVal.Text = "Off"
                MotorStatusTS.Text = "Freewheel"
                MotorStatusTS.ForeColor = Color.Aqua
                PrintLog("Motor Current Off.")
                MarkSaveState(False)
                busy = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' DF is sent without a read-back. The label and log change only if the label still read CCW,
    ''' so for any other label text DF is sent but nothing is logged.
    ''' </summary>
    Private Sub DirForwardRadio_CheckedChanged(sender As Object, e As EventArgs) Handles DirForwardRadio.CheckedChanged
        If connected Then
            If DirForwardRadio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "DF")
                Sleep(50)
                If DirectionVal.Text = "CCW" Then
                    DirectionVal.Text = "CW"
                    PrintLog("Direction changed: CW")
                End If
                MarkSaveState(False)
                busy = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors DirForwardRadio_CheckedChanged using DR; the label becomes CCW only when it read CW.
    ''' </summary>
    Private Sub DirBackwardRadio_CheckedChanged(sender As Object, e As EventArgs) Handles DirBackwardRadio.CheckedChanged
        If connected Then
            If DirBackwardRadio.Checked = True Then
                busy = True
                Communication.ClearBuffer(port)
                Communication.SendASCII(port, "@" + axis + "DR")
                Sleep(50)
                If DirectionVal.Text = "CW" Then
                    DirectionVal.Text = "CCW"
                    PrintLog("Direction changed: CCW")
                End If
                MarkSaveState(False)
                busy = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends S and shows Running in green at once, without setting busy, clearing the port or
    ''' reading a reply.
    ''' </summary>
    Private Sub SlewBtn_Click(sender As Object, e As EventArgs) Handles SlewBtn.Click
        If connected Then
            Communication.SendASCII(port, "@" + axis + "S")
            MotorStatusTS.Text = "Running"
            MotorStatusTS.ForeColor = Color.Green
            PrintLog("Slew Activated.")
        End If

    End Sub

    ''' <summary>
    ''' Hard and soft stop differ only in the command character, '.' versus ','. Both show Brake in
    ''' red immediately, without waiting for any reply.
    ''' </summary>
    Private Sub HardStopBtn_Click(sender As Object, e As EventArgs) Handles HardStopBtn.Click
        If connected Then
            Communication.SendASCII(port, "@" + axis + ".")
            MotorStatusTS.Text = "Brake"
            MotorStatusTS.ForeColor = Color.Red
            PrintLog("Hard Stop Activated.")
        End If

    End Sub

    Private Sub SoftStopBtn_Click(sender As Object, e As EventArgs) Handles SoftStopBtn.Click
        If connected Then
            Communication.SendASCII(port, "@" + axis + ",")
            MotorStatusTS.Text = "Brake"
            MotorStatusTS.ForeColor = Color.Red
            PrintLog("Soft Stop Activated.")
        End If

    End Sub

#End Region

#Region "Setup"
    ''' <summary>
    ''' Clears MBC20.startup before VerifyParameters is given the port. busy stays set for the whole
    ''' verification, so the Setup handlers cannot start during it.
    ''' </summary>
    Private Sub VerifyParametersBtn_Click(sender As Object, e As EventArgs) Handles VerifyParametersBtn.Click
        If connected And Not busy Then
            busy = True
            Communication.ClearBuffer(port)
            MBC20.startup = False
            VerifyParameters(port)
            busy = False
        End If
    End Sub

    ''' <summary>
    ''' No reply is read after SVP, so MarkSaveState(True) reflects that the command was sent, not
    ''' that the controller confirmed it.
    ''' </summary>
    Private Sub SaveConfigBtn_Click(sender As Object, e As EventArgs) Handles SaveConfigBtn.Click
        If connected And Not busy Then
            Communication.SendASCII(port, "@" + axis + "SVP")
            MarkSaveState(True)
            PrintLog("Succesfully Saved Profile.")
        End If
    End Sub

    ''' <summary>
    ''' After SV, all three viewers are set to Saved directly (flag, text and blue colour), in the
    ''' same way as FrmMain_Load, rather than through MarkSaveState.
    ''' </summary>
    Private Sub SaveAllBtn_Click(sender As Object, e As EventArgs) Handles SaveAllBtn.Click
        If connected And Not busy Then
            Communication.SendASCII(port, "@" + axis + "SV")
            ProfileRegisterViewer0.profileSaveStatus = True
            ProfileRegisterViewer0.ProfileSaveStat.Text = "Saved"
            ProfileRegisterViewer0.ProfileSaveStat.ForeColor = Color.Blue
            ProfileRegisterViewer1.profileSaveStatus = True
            ProfileRegisterViewer1.ProfileSaveStat.Text = "Saved"
            ProfileRegisterViewer1.ProfileSaveStat.ForeColor = Color.Blue
            ProfileRegisterViewer2.profileSaveStatus = True
            ProfileRegisterViewer2.ProfileSaveStat.Text = "Saved"
            ProfileRegisterViewer2.ProfileSaveStat.ForeColor = Color.Blue
            PrintLog("Succesfully Saved All Profiles.")
        End If
    End Sub
#End Region

End Class
