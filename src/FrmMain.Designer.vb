<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ConnectBtn = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisconnectBtn = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxisToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefineAxisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MotorParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBC20SC1UserManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanletoAutomationWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HoldCurrentIn = New System.Windows.Forms.TextBox()
        Me.HoldCurrentTrackBar = New System.Windows.Forms.TrackBar()
        Me.HoldCurrentLabel = New System.Windows.Forms.Label()
        Me.RunCurrentIn = New System.Windows.Forms.TextBox()
        Me.MidSpeedIn = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BaseSpeedIn = New System.Windows.Forms.TextBox()
        Me.MaxSpeedIn = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SetSpeedBtn = New System.Windows.Forms.Button()
        Me.BaseDecelIn = New System.Windows.Forms.TextBox()
        Me.MaxDecelIn = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SetDecelBtn = New System.Windows.Forms.Button()
        Me.BaseAccelIn = New System.Windows.Forms.TextBox()
        Me.MaxAccelIn = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SetAccelBtn = New System.Windows.Forms.Button()
        Me.RunCurrentTrackBar = New System.Windows.Forms.TrackBar()
        Me.RunCurrentLabel = New System.Windows.Forms.Label()
        Me.DirectionCfgLbl = New System.Windows.Forms.Label()
        Me.DirBackwardRadio = New System.Windows.Forms.RadioButton()
        Me.DirForwardRadio = New System.Windows.Forms.RadioButton()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.EncHomeCheckBox = New System.Windows.Forms.CheckBox()
        Me.RevolutionsIn = New System.Windows.Forms.TextBox()
        Me.PositionCheckBox = New System.Windows.Forms.CheckBox()
        Me.EncoderResetBtn = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.EncAutocorrectCfgLbl = New System.Windows.Forms.Label()
        Me.EncAutoOnRadio = New System.Windows.Forms.RadioButton()
        Me.EncAutoOffRadio = New System.Windows.Forms.RadioButton()
        Me.EncRetriesIn = New System.Windows.Forms.TextBox()
        Me.EncWindowIn = New System.Windows.Forms.TextBox()
        Me.EncDelayIn = New System.Windows.Forms.TextBox()
        Me.MotorRatioIn = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HomeEncStartupOnRadio = New System.Windows.Forms.RadioButton()
        Me.HomeEncStartupOffRadio = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AutostartOnRadio = New System.Windows.Forms.RadioButton()
        Me.AutostartOffRadio = New System.Windows.Forms.RadioButton()
        Me.GoNumOfRevBtn = New System.Windows.Forms.Button()
        Me.EncRetriesBtn = New System.Windows.Forms.Button()
        Me.EncWindowBtn = New System.Windows.Forms.Button()
        Me.EncDelayBtn = New System.Windows.Forms.Button()
        Me.MotorRatioBtn = New System.Windows.Forms.Button()
        Me.SetPositionBtn = New System.Windows.Forms.Button()
        Me.SetPositionIn = New System.Windows.Forms.TextBox()
        Me.GoToPositionBtn = New System.Windows.Forms.Button()
        Me.PositionIn = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Microstep64Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep256Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep128Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep32Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep16Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep8Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep4Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep2Radio = New System.Windows.Forms.RadioButton()
        Me.Microstep1Radio = New System.Windows.Forms.RadioButton()
        Me.MicrostepCfgLbl = New System.Windows.Forms.Label()
        Me.GoNumStepsBtn = New System.Windows.Forms.Button()
        Me.NumStepsIn = New System.Windows.Forms.TextBox()
        Me.HomeBtn = New System.Windows.Forms.Button()
        Me.SoftHomeBtn = New System.Windows.Forms.Button()
        Me.ZeroHomeBtn = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.MotorCurrentCfgLbl = New System.Windows.Forms.Label()
        Me.CurOnRadio = New System.Windows.Forms.RadioButton()
        Me.CurOffRadio = New System.Windows.Forms.RadioButton()
        Me.SlewBtn = New System.Windows.Forms.Button()
        Me.HardStopBtn = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SoftStopBtn = New System.Windows.Forms.Button()
        Me.SlewTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveConfigBtn = New System.Windows.Forms.Button()
        Me.ResetDefaultBtn = New System.Windows.Forms.Button()
        Me.FactoryResetbtn = New System.Windows.Forms.Button()
        Me.SaveAllBtn = New System.Windows.Forms.Button()
        Me.MicrostepVal = New System.Windows.Forms.Label()
        Me.BaseSpeedLbl = New System.Windows.Forms.Label()
        Me.DirectionLbl = New System.Windows.Forms.Label()
        Me.BaseDecelLbl = New System.Windows.Forms.Label()
        Me.DirectionVal = New System.Windows.Forms.Label()
        Me.BaseSpeedVal = New System.Windows.Forms.Label()
        Me.MaxSpeedLbl = New System.Windows.Forms.Label()
        Me.BaseDecelerationVal = New System.Windows.Forms.Label()
        Me.BaseAccelerationVal = New System.Windows.Forms.Label()
        Me.MicrostepLbl = New System.Windows.Forms.Label()
        Me.MaxSpeedVal = New System.Windows.Forms.Label()
        Me.MaxDecelerationVal = New System.Windows.Forms.Label()
        Me.BaseAccelLbl = New System.Windows.Forms.Label()
        Me.MotorCurrentVal = New System.Windows.Forms.Label()
        Me.MaxDecelLbl = New System.Windows.Forms.Label()
        Me.CurPosLbl = New System.Windows.Forms.Label()
        Me.MotorCurrentLbl = New System.Windows.Forms.Label()
        Me.MaxAccelLbl = New System.Windows.Forms.Label()
        Me.PositionVal = New System.Windows.Forms.Label()
        Me.MidSpeedVal = New System.Windows.Forms.Label()
        Me.MidSpeedLbl = New System.Windows.Forms.Label()
        Me.MaxAccelerationVal = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.EncPositionVal = New System.Windows.Forms.Label()
        Me.AutoCorrectVal = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RetriesVal = New System.Windows.Forms.Label()
        Me.MotorRatioVal = New System.Windows.Forms.Label()
        Me.DelayVal = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.WindowVal = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ConnectionStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AxisStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ComPortStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DeviceIDStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MotorStatusTS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RampBox = New System.Windows.Forms.GroupBox()
        Me.MenuTabControl = New System.Windows.Forms.TabControl()
        Me.MenuTab = New System.Windows.Forms.TabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LogBox = New System.Windows.Forms.ListBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.P2SelectBtn = New System.Windows.Forms.Button()
        Me.P1SelectBtn = New System.Windows.Forms.Button()
        Me.P0SelectBtn = New System.Windows.Forms.Button()
        Me.VerifyParametersBtn = New System.Windows.Forms.Button()
        Me.ProgramTab = New System.Windows.Forms.TabPage()
        Me.ProfileRegisterViewer2 = New MBC20_V1._00.ProfileRegisterViewer()
        Me.ProfileRegisterViewer1 = New MBC20_V1._00.ProfileRegisterViewer()
        Me.ProfileRegisterViewer0 = New MBC20_V1._00.ProfileRegisterViewer()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ZeroEncOnRadio = New System.Windows.Forms.RadioButton()
        Me.ZeroEncOffRadio = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RangeVal = New System.Windows.Forms.Label()
        Me.ProgramBtn = New System.Windows.Forms.Button()
        Me.CmdParamLbl = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CmdTypeLbl = New System.Windows.Forms.Label()
        Me.ProgramCmdIn = New System.Windows.Forms.ComboBox()
        Me.CurProLbl = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ProgramParameterIn = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HardRadio = New System.Windows.Forms.RadioButton()
        Me.SoftRadio = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.EncoderBox = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.MotorBox = New System.Windows.Forms.GroupBox()
        Me.HoldCurrentAmps = New System.Windows.Forms.Label()
        Me.RunCurrentAmps = New System.Windows.Forms.Label()
        Me.PositionBox = New System.Windows.Forms.GroupBox()
        Me.SetNumOfStepsBtn = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DistanceUnit = New System.Windows.Forms.Label()
        Me.LeadPitchUnit = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.MotorRatioCalcLbl = New System.Windows.Forms.Label()
        Me.EncLinesBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.StepsCalcLbl = New System.Windows.Forms.Label()
        Me.LeadPitchBox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DistanceBox = New System.Windows.Forms.TextBox()
        Me.StepsPerRevBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.InchesRadio = New System.Windows.Forms.RadioButton()
        Me.MmRadio = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ReadPosBtn = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.HoldCurrentTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RunCurrentTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.RampBox.SuspendLayout()
        Me.MenuTabControl.SuspendLayout()
        Me.MenuTab.SuspendLayout()
        Me.ProgramTab.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.EncoderBox.SuspendLayout()
        Me.MotorBox.SuspendLayout()
        Me.PositionBox.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gainsboro
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectBtn, Me.DisconnectBtn, Me.SetupStrip, Me.HelpStrip})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1323, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ConnectBtn
        '
        Me.ConnectBtn.Name = "ConnectBtn"
        Me.ConnectBtn.Size = New System.Drawing.Size(64, 20)
        Me.ConnectBtn.Text = "Connect"
        '
        'DisconnectBtn
        '
        Me.DisconnectBtn.Name = "DisconnectBtn"
        Me.DisconnectBtn.Size = New System.Drawing.Size(78, 20)
        Me.DisconnectBtn.Text = "Disconnect"
        '
        'SetupStrip
        '
        Me.SetupStrip.BackColor = System.Drawing.Color.Gainsboro
        Me.SetupStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AxisToolStripMenuItem1, Me.ComPortToolStripMenuItem, Me.MotorParametersToolStripMenuItem})
        Me.SetupStrip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetupStrip.Name = "SetupStrip"
        Me.SetupStrip.Size = New System.Drawing.Size(49, 20)
        Me.SetupStrip.Text = "Setup"
        '
        'AxisToolStripMenuItem1
        '
        Me.AxisToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAxisToolStripMenuItem, Me.DefineAxisToolStripMenuItem})
        Me.AxisToolStripMenuItem1.Name = "AxisToolStripMenuItem1"
        Me.AxisToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.AxisToolStripMenuItem1.Text = "Axis"
        '
        'SelectAxisToolStripMenuItem
        '
        Me.SelectAxisToolStripMenuItem.Name = "SelectAxisToolStripMenuItem"
        Me.SelectAxisToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.SelectAxisToolStripMenuItem.Text = "Select Axis"
        '
        'DefineAxisToolStripMenuItem
        '
        Me.DefineAxisToolStripMenuItem.Name = "DefineAxisToolStripMenuItem"
        Me.DefineAxisToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.DefineAxisToolStripMenuItem.Text = "Define Axis"
        '
        'ComPortToolStripMenuItem
        '
        Me.ComPortToolStripMenuItem.Name = "ComPortToolStripMenuItem"
        Me.ComPortToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ComPortToolStripMenuItem.Text = "Com Port Settings"
        '
        'MotorParametersToolStripMenuItem
        '
        Me.MotorParametersToolStripMenuItem.Name = "MotorParametersToolStripMenuItem"
        Me.MotorParametersToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.MotorParametersToolStripMenuItem.Text = "Motor Parameters"
        '
        'HelpStrip
        '
        Me.HelpStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MBC20SC1UserManualToolStripMenuItem, Me.LanletoAutomationWebsiteToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpStrip.Name = "HelpStrip"
        Me.HelpStrip.Size = New System.Drawing.Size(44, 20)
        Me.HelpStrip.Text = "Help"
        '
        'MBC20SC1UserManualToolStripMenuItem
        '
        Me.MBC20SC1UserManualToolStripMenuItem.Name = "MBC20SC1UserManualToolStripMenuItem"
        Me.MBC20SC1UserManualToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.MBC20SC1UserManualToolStripMenuItem.Text = "MBC20SC1 User Manual"
        '
        'LanletoAutomationWebsiteToolStripMenuItem
        '
        Me.LanletoAutomationWebsiteToolStripMenuItem.Name = "LanletoAutomationWebsiteToolStripMenuItem"
        Me.LanletoAutomationWebsiteToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.LanletoAutomationWebsiteToolStripMenuItem.Text = "Lanleto Automation Website"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'HoldCurrentIn
        '
        Me.HoldCurrentIn.BackColor = System.Drawing.SystemColors.WindowText
        Me.HoldCurrentIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoldCurrentIn.ForeColor = System.Drawing.SystemColors.Window
        Me.HoldCurrentIn.Location = New System.Drawing.Point(371, 89)
        Me.HoldCurrentIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HoldCurrentIn.Name = "HoldCurrentIn"
        Me.HoldCurrentIn.Size = New System.Drawing.Size(40, 23)
        Me.HoldCurrentIn.TabIndex = 22
        Me.HoldCurrentIn.Text = "0"
        Me.HoldCurrentIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HoldCurrentTrackBar
        '
        Me.HoldCurrentTrackBar.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.HoldCurrentTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HoldCurrentTrackBar.Location = New System.Drawing.Point(158, 89)
        Me.HoldCurrentTrackBar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HoldCurrentTrackBar.Maximum = 31
        Me.HoldCurrentTrackBar.Name = "HoldCurrentTrackBar"
        Me.HoldCurrentTrackBar.Size = New System.Drawing.Size(206, 45)
        Me.HoldCurrentTrackBar.TabIndex = 4
        '
        'HoldCurrentLabel
        '
        Me.HoldCurrentLabel.AutoSize = True
        Me.HoldCurrentLabel.Location = New System.Drawing.Point(155, 70)
        Me.HoldCurrentLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HoldCurrentLabel.Name = "HoldCurrentLabel"
        Me.HoldCurrentLabel.Size = New System.Drawing.Size(76, 15)
        Me.HoldCurrentLabel.TabIndex = 20
        Me.HoldCurrentLabel.Text = "Hold Current"
        '
        'RunCurrentIn
        '
        Me.RunCurrentIn.BackColor = System.Drawing.SystemColors.WindowText
        Me.RunCurrentIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunCurrentIn.ForeColor = System.Drawing.SystemColors.Window
        Me.RunCurrentIn.Location = New System.Drawing.Point(372, 36)
        Me.RunCurrentIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RunCurrentIn.Name = "RunCurrentIn"
        Me.RunCurrentIn.Size = New System.Drawing.Size(40, 23)
        Me.RunCurrentIn.TabIndex = 21
        Me.RunCurrentIn.Text = "0"
        Me.RunCurrentIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MidSpeedIn
        '
        Me.MidSpeedIn.Location = New System.Drawing.Point(112, 106)
        Me.MidSpeedIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MidSpeedIn.Name = "MidSpeedIn"
        Me.MidSpeedIn.Size = New System.Drawing.Size(163, 23)
        Me.MidSpeedIn.TabIndex = 1
        Me.MidSpeedIn.Tag = ""
        Me.MidSpeedIn.Text = "0"
        Me.SlewTip.SetToolTip(Me.MidSpeedIn, resources.GetString("MidSpeedIn.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 106)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 30)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Middle " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Threshold"
        '
        'BaseSpeedIn
        '
        Me.BaseSpeedIn.Location = New System.Drawing.Point(112, 68)
        Me.BaseSpeedIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BaseSpeedIn.Name = "BaseSpeedIn"
        Me.BaseSpeedIn.Size = New System.Drawing.Size(163, 23)
        Me.BaseSpeedIn.TabIndex = 0
        Me.BaseSpeedIn.Text = "0"
        Me.SlewTip.SetToolTip(Me.BaseSpeedIn, "Sets the base speed of the device. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The valid range is 1 - 50,000 " &
        "PPS.")
        '
        'MaxSpeedIn
        '
        Me.MaxSpeedIn.Location = New System.Drawing.Point(112, 144)
        Me.MaxSpeedIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaxSpeedIn.Name = "MaxSpeedIn"
        Me.MaxSpeedIn.Size = New System.Drawing.Size(163, 23)
        Me.MaxSpeedIn.TabIndex = 2
        Me.MaxSpeedIn.Text = "0"
        Me.SlewTip.SetToolTip(Me.MaxSpeedIn, "Sets the max speed of the device. The valid range is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Base spe" &
        "ed/Mid speed - 1,000,000 PPS.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 144)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 30)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Max" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Speed"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 71)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Base Speed"
        '
        'SetSpeedBtn
        '
        Me.SetSpeedBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SetSpeedBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetSpeedBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetSpeedBtn.Location = New System.Drawing.Point(19, 22)
        Me.SetSpeedBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SetSpeedBtn.Name = "SetSpeedBtn"
        Me.SetSpeedBtn.Size = New System.Drawing.Size(257, 35)
        Me.SetSpeedBtn.TabIndex = 3
        Me.SetSpeedBtn.Text = "Set Speed"
        Me.SetSpeedBtn.UseVisualStyleBackColor = False
        '
        'BaseDecelIn
        '
        Me.BaseDecelIn.Location = New System.Drawing.Point(20, 365)
        Me.BaseDecelIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BaseDecelIn.Name = "BaseDecelIn"
        Me.BaseDecelIn.Size = New System.Drawing.Size(122, 23)
        Me.BaseDecelIn.TabIndex = 7
        Me.BaseDecelIn.Text = "0"
        Me.SlewTip.SetToolTip(Me.BaseDecelIn, resources.GetString("BaseDecelIn.ToolTip"))
        '
        'MaxDecelIn
        '
        Me.MaxDecelIn.Location = New System.Drawing.Point(152, 365)
        Me.MaxDecelIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaxDecelIn.Name = "MaxDecelIn"
        Me.MaxDecelIn.Size = New System.Drawing.Size(123, 23)
        Me.MaxDecelIn.TabIndex = 8
        Me.MaxDecelIn.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(148, 347)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 15)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Max Decel"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 347)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 15)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Base Decel"
        '
        'SetDecelBtn
        '
        Me.SetDecelBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SetDecelBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetDecelBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetDecelBtn.Location = New System.Drawing.Point(19, 308)
        Me.SetDecelBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SetDecelBtn.Name = "SetDecelBtn"
        Me.SetDecelBtn.Size = New System.Drawing.Size(257, 35)
        Me.SetDecelBtn.TabIndex = 9
        Me.SetDecelBtn.Text = "Set Deceleration"
        Me.SetDecelBtn.UseVisualStyleBackColor = False
        '
        'BaseAccelIn
        '
        Me.BaseAccelIn.Location = New System.Drawing.Point(20, 257)
        Me.BaseAccelIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BaseAccelIn.Name = "BaseAccelIn"
        Me.BaseAccelIn.Size = New System.Drawing.Size(122, 23)
        Me.BaseAccelIn.TabIndex = 4
        Me.BaseAccelIn.Text = "0"
        Me.SlewTip.SetToolTip(Me.BaseAccelIn, resources.GetString("BaseAccelIn.ToolTip"))
        '
        'MaxAccelIn
        '
        Me.MaxAccelIn.Location = New System.Drawing.Point(152, 257)
        Me.MaxAccelIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaxAccelIn.Name = "MaxAccelIn"
        Me.MaxAccelIn.Size = New System.Drawing.Size(123, 23)
        Me.MaxAccelIn.TabIndex = 5
        Me.MaxAccelIn.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(148, 239)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Max Accel"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 239)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 15)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Base Accel"
        '
        'SetAccelBtn
        '
        Me.SetAccelBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SetAccelBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetAccelBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetAccelBtn.Location = New System.Drawing.Point(19, 200)
        Me.SetAccelBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SetAccelBtn.Name = "SetAccelBtn"
        Me.SetAccelBtn.Size = New System.Drawing.Size(257, 35)
        Me.SetAccelBtn.TabIndex = 6
        Me.SetAccelBtn.Text = "Set Acceleration"
        Me.SetAccelBtn.UseVisualStyleBackColor = False
        '
        'RunCurrentTrackBar
        '
        Me.RunCurrentTrackBar.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RunCurrentTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RunCurrentTrackBar.Location = New System.Drawing.Point(159, 36)
        Me.RunCurrentTrackBar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RunCurrentTrackBar.Maximum = 31
        Me.RunCurrentTrackBar.Name = "RunCurrentTrackBar"
        Me.RunCurrentTrackBar.Size = New System.Drawing.Size(204, 45)
        Me.RunCurrentTrackBar.TabIndex = 3
        '
        'RunCurrentLabel
        '
        Me.RunCurrentLabel.AutoSize = True
        Me.RunCurrentLabel.Location = New System.Drawing.Point(156, 17)
        Me.RunCurrentLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RunCurrentLabel.Name = "RunCurrentLabel"
        Me.RunCurrentLabel.Size = New System.Drawing.Size(71, 15)
        Me.RunCurrentLabel.TabIndex = 19
        Me.RunCurrentLabel.Text = "Run Current"
        '
        'DirectionCfgLbl
        '
        Me.DirectionCfgLbl.AutoSize = True
        Me.DirectionCfgLbl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DirectionCfgLbl.Location = New System.Drawing.Point(15, 14)
        Me.DirectionCfgLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DirectionCfgLbl.Name = "DirectionCfgLbl"
        Me.DirectionCfgLbl.Size = New System.Drawing.Size(64, 19)
        Me.DirectionCfgLbl.TabIndex = 2
        Me.DirectionCfgLbl.Text = "Direction"
        '
        'DirBackwardRadio
        '
        Me.DirBackwardRadio.AutoSize = True
        Me.DirBackwardRadio.Checked = True
        Me.DirBackwardRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DirBackwardRadio.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DirBackwardRadio.Location = New System.Drawing.Point(180, 11)
        Me.DirBackwardRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DirBackwardRadio.Name = "DirBackwardRadio"
        Me.DirBackwardRadio.Size = New System.Drawing.Size(58, 23)
        Me.DirBackwardRadio.TabIndex = 1
        Me.DirBackwardRadio.TabStop = True
        Me.DirBackwardRadio.Text = "CCW"
        Me.DirBackwardRadio.UseVisualStyleBackColor = True
        '
        'DirForwardRadio
        '
        Me.DirForwardRadio.AutoSize = True
        Me.DirForwardRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DirForwardRadio.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.DirForwardRadio.Location = New System.Drawing.Point(107, 11)
        Me.DirForwardRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DirForwardRadio.Name = "DirForwardRadio"
        Me.DirForwardRadio.Size = New System.Drawing.Size(49, 23)
        Me.DirForwardRadio.TabIndex = 0
        Me.DirForwardRadio.Text = "CW"
        Me.DirForwardRadio.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'EncHomeCheckBox
        '
        Me.EncHomeCheckBox.AutoSize = True
        Me.EncHomeCheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncHomeCheckBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncHomeCheckBox.Location = New System.Drawing.Point(17, 382)
        Me.EncHomeCheckBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncHomeCheckBox.Name = "EncHomeCheckBox"
        Me.EncHomeCheckBox.Size = New System.Drawing.Size(128, 19)
        Me.EncHomeCheckBox.TabIndex = 13
        Me.EncHomeCheckBox.Text = "Enable Index Home"
        Me.EncHomeCheckBox.UseVisualStyleBackColor = True
        '
        'RevolutionsIn
        '
        Me.RevolutionsIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevolutionsIn.Location = New System.Drawing.Point(154, 223)
        Me.RevolutionsIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RevolutionsIn.Name = "RevolutionsIn"
        Me.RevolutionsIn.Size = New System.Drawing.Size(125, 23)
        Me.RevolutionsIn.TabIndex = 8
        Me.RevolutionsIn.Text = "0"
        Me.RevolutionsIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PositionCheckBox
        '
        Me.PositionCheckBox.AutoSize = True
        Me.PositionCheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PositionCheckBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PositionCheckBox.Location = New System.Drawing.Point(17, 360)
        Me.PositionCheckBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PositionCheckBox.Name = "PositionCheckBox"
        Me.PositionCheckBox.Size = New System.Drawing.Size(218, 19)
        Me.PositionCheckBox.TabIndex = 12
        Me.PositionCheckBox.Text = "Reset Position with Encoder Position"
        Me.PositionCheckBox.UseVisualStyleBackColor = True
        '
        'EncoderResetBtn
        '
        Me.EncoderResetBtn.BackColor = System.Drawing.Color.OldLace
        Me.EncoderResetBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncoderResetBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EncoderResetBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncoderResetBtn.Location = New System.Drawing.Point(14, 321)
        Me.EncoderResetBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncoderResetBtn.Name = "EncoderResetBtn"
        Me.EncoderResetBtn.Size = New System.Drawing.Size(265, 35)
        Me.EncoderResetBtn.TabIndex = 11
        Me.EncoderResetBtn.Text = "Reset Encoder Position"
        Me.EncoderResetBtn.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.EncAutocorrectCfgLbl)
        Me.Panel9.Controls.Add(Me.EncAutoOnRadio)
        Me.Panel9.Controls.Add(Me.EncAutoOffRadio)
        Me.Panel9.Location = New System.Drawing.Point(14, 273)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(265, 34)
        Me.Panel9.TabIndex = 10
        '
        'EncAutocorrectCfgLbl
        '
        Me.EncAutocorrectCfgLbl.AutoSize = True
        Me.EncAutocorrectCfgLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncAutocorrectCfgLbl.Location = New System.Drawing.Point(12, 1)
        Me.EncAutocorrectCfgLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EncAutocorrectCfgLbl.Name = "EncAutocorrectCfgLbl"
        Me.EncAutocorrectCfgLbl.Size = New System.Drawing.Size(70, 30)
        Me.EncAutocorrectCfgLbl.TabIndex = 2
        Me.EncAutocorrectCfgLbl.Text = "Encoder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Autocorrect"
        '
        'EncAutoOnRadio
        '
        Me.EncAutoOnRadio.AutoSize = True
        Me.EncAutoOnRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncAutoOnRadio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncAutoOnRadio.Location = New System.Drawing.Point(122, 7)
        Me.EncAutoOnRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncAutoOnRadio.Name = "EncAutoOnRadio"
        Me.EncAutoOnRadio.Size = New System.Drawing.Size(43, 19)
        Me.EncAutoOnRadio.TabIndex = 0
        Me.EncAutoOnRadio.Text = "ON"
        Me.EncAutoOnRadio.UseVisualStyleBackColor = True
        '
        'EncAutoOffRadio
        '
        Me.EncAutoOffRadio.AutoSize = True
        Me.EncAutoOffRadio.Checked = True
        Me.EncAutoOffRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncAutoOffRadio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncAutoOffRadio.Location = New System.Drawing.Point(205, 7)
        Me.EncAutoOffRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncAutoOffRadio.Name = "EncAutoOffRadio"
        Me.EncAutoOffRadio.Size = New System.Drawing.Size(46, 19)
        Me.EncAutoOffRadio.TabIndex = 1
        Me.EncAutoOffRadio.TabStop = True
        Me.EncAutoOffRadio.Text = "OFF"
        Me.EncAutoOffRadio.UseVisualStyleBackColor = True
        '
        'EncRetriesIn
        '
        Me.EncRetriesIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncRetriesIn.Location = New System.Drawing.Point(154, 127)
        Me.EncRetriesIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncRetriesIn.Name = "EncRetriesIn"
        Me.EncRetriesIn.Size = New System.Drawing.Size(125, 23)
        Me.EncRetriesIn.TabIndex = 4
        Me.EncRetriesIn.Text = "0"
        Me.EncRetriesIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EncWindowIn
        '
        Me.EncWindowIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncWindowIn.Location = New System.Drawing.Point(154, 175)
        Me.EncWindowIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncWindowIn.Name = "EncWindowIn"
        Me.EncWindowIn.Size = New System.Drawing.Size(125, 23)
        Me.EncWindowIn.TabIndex = 6
        Me.EncWindowIn.Text = "0"
        Me.EncWindowIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EncDelayIn
        '
        Me.EncDelayIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncDelayIn.Location = New System.Drawing.Point(154, 79)
        Me.EncDelayIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncDelayIn.Name = "EncDelayIn"
        Me.EncDelayIn.Size = New System.Drawing.Size(125, 23)
        Me.EncDelayIn.TabIndex = 2
        Me.EncDelayIn.Text = "0"
        Me.EncDelayIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MotorRatioIn
        '
        Me.MotorRatioIn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotorRatioIn.Location = New System.Drawing.Point(154, 31)
        Me.MotorRatioIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MotorRatioIn.Name = "MotorRatioIn"
        Me.MotorRatioIn.Size = New System.Drawing.Size(125, 23)
        Me.MotorRatioIn.TabIndex = 0
        Me.MotorRatioIn.Text = "0"
        Me.MotorRatioIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.HomeEncStartupOnRadio)
        Me.Panel2.Controls.Add(Me.HomeEncStartupOffRadio)
        Me.Panel2.Location = New System.Drawing.Point(484, 277)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 40)
        Me.Panel2.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 30)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Home Enc. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on Startup"
        '
        'HomeEncStartupOnRadio
        '
        Me.HomeEncStartupOnRadio.AutoSize = True
        Me.HomeEncStartupOnRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HomeEncStartupOnRadio.Location = New System.Drawing.Point(89, 10)
        Me.HomeEncStartupOnRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HomeEncStartupOnRadio.Name = "HomeEncStartupOnRadio"
        Me.HomeEncStartupOnRadio.Size = New System.Drawing.Size(43, 19)
        Me.HomeEncStartupOnRadio.TabIndex = 0
        Me.HomeEncStartupOnRadio.Text = "ON"
        Me.HomeEncStartupOnRadio.UseVisualStyleBackColor = True
        '
        'HomeEncStartupOffRadio
        '
        Me.HomeEncStartupOffRadio.AutoSize = True
        Me.HomeEncStartupOffRadio.Checked = True
        Me.HomeEncStartupOffRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HomeEncStartupOffRadio.Location = New System.Drawing.Point(148, 10)
        Me.HomeEncStartupOffRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HomeEncStartupOffRadio.Name = "HomeEncStartupOffRadio"
        Me.HomeEncStartupOffRadio.Size = New System.Drawing.Size(46, 19)
        Me.HomeEncStartupOffRadio.TabIndex = 1
        Me.HomeEncStartupOffRadio.TabStop = True
        Me.HomeEncStartupOffRadio.Text = "OFF"
        Me.HomeEncStartupOffRadio.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.AutostartOnRadio)
        Me.Panel1.Controls.Add(Me.AutostartOffRadio)
        Me.Panel1.Location = New System.Drawing.Point(252, 277)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(205, 40)
        Me.Panel1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Autostart"
        '
        'AutostartOnRadio
        '
        Me.AutostartOnRadio.AutoSize = True
        Me.AutostartOnRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AutostartOnRadio.Location = New System.Drawing.Point(96, 10)
        Me.AutostartOnRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutostartOnRadio.Name = "AutostartOnRadio"
        Me.AutostartOnRadio.Size = New System.Drawing.Size(43, 19)
        Me.AutostartOnRadio.TabIndex = 0
        Me.AutostartOnRadio.Text = "ON"
        Me.AutostartOnRadio.UseVisualStyleBackColor = True
        '
        'AutostartOffRadio
        '
        Me.AutostartOffRadio.AutoSize = True
        Me.AutostartOffRadio.Checked = True
        Me.AutostartOffRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AutostartOffRadio.Location = New System.Drawing.Point(155, 10)
        Me.AutostartOffRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AutostartOffRadio.Name = "AutostartOffRadio"
        Me.AutostartOffRadio.Size = New System.Drawing.Size(46, 19)
        Me.AutostartOffRadio.TabIndex = 1
        Me.AutostartOffRadio.TabStop = True
        Me.AutostartOffRadio.Text = "OFF"
        Me.AutostartOffRadio.UseVisualStyleBackColor = True
        '
        'GoNumOfRevBtn
        '
        Me.GoNumOfRevBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GoNumOfRevBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GoNumOfRevBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GoNumOfRevBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoNumOfRevBtn.Location = New System.Drawing.Point(14, 214)
        Me.GoNumOfRevBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GoNumOfRevBtn.Name = "GoNumOfRevBtn"
        Me.GoNumOfRevBtn.Size = New System.Drawing.Size(113, 40)
        Me.GoNumOfRevBtn.TabIndex = 9
        Me.GoNumOfRevBtn.Text = "Go Number of Revolutions"
        Me.GoNumOfRevBtn.UseVisualStyleBackColor = False
        '
        'EncRetriesBtn
        '
        Me.EncRetriesBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.EncRetriesBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncRetriesBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EncRetriesBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncRetriesBtn.Location = New System.Drawing.Point(14, 118)
        Me.EncRetriesBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncRetriesBtn.Name = "EncRetriesBtn"
        Me.EncRetriesBtn.Size = New System.Drawing.Size(113, 40)
        Me.EncRetriesBtn.TabIndex = 5
        Me.EncRetriesBtn.Text = "Set Encoder Retries"
        Me.EncRetriesBtn.UseVisualStyleBackColor = False
        '
        'EncWindowBtn
        '
        Me.EncWindowBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.EncWindowBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncWindowBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EncWindowBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncWindowBtn.Location = New System.Drawing.Point(14, 166)
        Me.EncWindowBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncWindowBtn.Name = "EncWindowBtn"
        Me.EncWindowBtn.Size = New System.Drawing.Size(113, 40)
        Me.EncWindowBtn.TabIndex = 7
        Me.EncWindowBtn.Text = "Set Encoder Window"
        Me.EncWindowBtn.UseVisualStyleBackColor = False
        '
        'EncDelayBtn
        '
        Me.EncDelayBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.EncDelayBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EncDelayBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.EncDelayBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncDelayBtn.Location = New System.Drawing.Point(14, 70)
        Me.EncDelayBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncDelayBtn.Name = "EncDelayBtn"
        Me.EncDelayBtn.Size = New System.Drawing.Size(113, 40)
        Me.EncDelayBtn.TabIndex = 3
        Me.EncDelayBtn.Text = "Set Encoder Delay"
        Me.EncDelayBtn.UseVisualStyleBackColor = False
        '
        'MotorRatioBtn
        '
        Me.MotorRatioBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.MotorRatioBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MotorRatioBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MotorRatioBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotorRatioBtn.Location = New System.Drawing.Point(14, 22)
        Me.MotorRatioBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MotorRatioBtn.Name = "MotorRatioBtn"
        Me.MotorRatioBtn.Size = New System.Drawing.Size(113, 40)
        Me.MotorRatioBtn.TabIndex = 1
        Me.MotorRatioBtn.Text = "Set Motor Ratio"
        Me.MotorRatioBtn.UseVisualStyleBackColor = False
        '
        'SetPositionBtn
        '
        Me.SetPositionBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SetPositionBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetPositionBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetPositionBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SetPositionBtn.Location = New System.Drawing.Point(11, 17)
        Me.SetPositionBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SetPositionBtn.Name = "SetPositionBtn"
        Me.SetPositionBtn.Size = New System.Drawing.Size(104, 50)
        Me.SetPositionBtn.TabIndex = 1
        Me.SetPositionBtn.Text = "Set Position"
        Me.SetPositionBtn.UseVisualStyleBackColor = False
        '
        'SetPositionIn
        '
        Me.SetPositionIn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.SetPositionIn.Location = New System.Drawing.Point(128, 31)
        Me.SetPositionIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SetPositionIn.Name = "SetPositionIn"
        Me.SetPositionIn.Size = New System.Drawing.Size(164, 25)
        Me.SetPositionIn.TabIndex = 0
        Me.SetPositionIn.Text = "0"
        Me.SetPositionIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GoToPositionBtn
        '
        Me.GoToPositionBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GoToPositionBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GoToPositionBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GoToPositionBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GoToPositionBtn.Location = New System.Drawing.Point(11, 79)
        Me.GoToPositionBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GoToPositionBtn.Name = "GoToPositionBtn"
        Me.GoToPositionBtn.Size = New System.Drawing.Size(104, 50)
        Me.GoToPositionBtn.TabIndex = 3
        Me.GoToPositionBtn.Text = "Go To Position"
        Me.GoToPositionBtn.UseVisualStyleBackColor = False
        '
        'PositionIn
        '
        Me.PositionIn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.PositionIn.Location = New System.Drawing.Point(128, 93)
        Me.PositionIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PositionIn.Name = "PositionIn"
        Me.PositionIn.Size = New System.Drawing.Size(164, 25)
        Me.PositionIn.TabIndex = 2
        Me.PositionIn.Text = "0"
        Me.PositionIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Microstep64Radio)
        Me.Panel6.Controls.Add(Me.Microstep256Radio)
        Me.Panel6.Controls.Add(Me.Microstep128Radio)
        Me.Panel6.Controls.Add(Me.Microstep32Radio)
        Me.Panel6.Controls.Add(Me.Microstep16Radio)
        Me.Panel6.Controls.Add(Me.Microstep8Radio)
        Me.Panel6.Controls.Add(Me.Microstep4Radio)
        Me.Panel6.Controls.Add(Me.Microstep2Radio)
        Me.Panel6.Controls.Add(Me.Microstep1Radio)
        Me.Panel6.Controls.Add(Me.MicrostepCfgLbl)
        Me.Panel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(434, 19)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(254, 106)
        Me.Panel6.TabIndex = 6
        Me.SlewTip.SetToolTip(Me.Panel6, "Changes how many microsteps the motor takes for each" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fullstep. Example: 256 microste" &
        "ps means for every fullstep," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the motor takes 256 microsteps in betwe" &
        "en.")
        '
        'Microstep64Radio
        '
        Me.Microstep64Radio.AutoSize = True
        Me.Microstep64Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep64Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep64Radio.Location = New System.Drawing.Point(162, 28)
        Me.Microstep64Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep64Radio.Name = "Microstep64Radio"
        Me.Microstep64Radio.Size = New System.Drawing.Size(23, 30)
        Me.Microstep64Radio.TabIndex = 6
        Me.Microstep64Radio.Text = "64"
        Me.Microstep64Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep64Radio.UseVisualStyleBackColor = True
        '
        'Microstep256Radio
        '
        Me.Microstep256Radio.AutoSize = True
        Me.Microstep256Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep256Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep256Radio.Location = New System.Drawing.Point(212, 28)
        Me.Microstep256Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep256Radio.Name = "Microstep256Radio"
        Me.Microstep256Radio.Size = New System.Drawing.Size(29, 30)
        Me.Microstep256Radio.TabIndex = 8
        Me.Microstep256Radio.Text = "256"
        Me.Microstep256Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep256Radio.UseVisualStyleBackColor = True
        '
        'Microstep128Radio
        '
        Me.Microstep128Radio.AutoSize = True
        Me.Microstep128Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep128Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep128Radio.Location = New System.Drawing.Point(186, 66)
        Me.Microstep128Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep128Radio.Name = "Microstep128Radio"
        Me.Microstep128Radio.Size = New System.Drawing.Size(29, 30)
        Me.Microstep128Radio.TabIndex = 7
        Me.Microstep128Radio.Text = "128"
        Me.Microstep128Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep128Radio.UseVisualStyleBackColor = True
        '
        'Microstep32Radio
        '
        Me.Microstep32Radio.AutoSize = True
        Me.Microstep32Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep32Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep32Radio.Location = New System.Drawing.Point(136, 66)
        Me.Microstep32Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep32Radio.Name = "Microstep32Radio"
        Me.Microstep32Radio.Size = New System.Drawing.Size(23, 30)
        Me.Microstep32Radio.TabIndex = 5
        Me.Microstep32Radio.Text = "32"
        Me.Microstep32Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep32Radio.UseVisualStyleBackColor = True
        '
        'Microstep16Radio
        '
        Me.Microstep16Radio.AutoSize = True
        Me.Microstep16Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep16Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep16Radio.Location = New System.Drawing.Point(112, 28)
        Me.Microstep16Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep16Radio.Name = "Microstep16Radio"
        Me.Microstep16Radio.Size = New System.Drawing.Size(23, 30)
        Me.Microstep16Radio.TabIndex = 4
        Me.Microstep16Radio.Text = "16"
        Me.Microstep16Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep16Radio.UseVisualStyleBackColor = True
        '
        'Microstep8Radio
        '
        Me.Microstep8Radio.AutoSize = True
        Me.Microstep8Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep8Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep8Radio.Location = New System.Drawing.Point(86, 66)
        Me.Microstep8Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep8Radio.Name = "Microstep8Radio"
        Me.Microstep8Radio.Size = New System.Drawing.Size(17, 30)
        Me.Microstep8Radio.TabIndex = 3
        Me.Microstep8Radio.Text = "8"
        Me.Microstep8Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep8Radio.UseVisualStyleBackColor = True
        '
        'Microstep4Radio
        '
        Me.Microstep4Radio.AutoSize = True
        Me.Microstep4Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep4Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep4Radio.Location = New System.Drawing.Point(61, 28)
        Me.Microstep4Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep4Radio.Name = "Microstep4Radio"
        Me.Microstep4Radio.Size = New System.Drawing.Size(17, 30)
        Me.Microstep4Radio.TabIndex = 2
        Me.Microstep4Radio.Text = "4"
        Me.Microstep4Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep4Radio.UseVisualStyleBackColor = True
        '
        'Microstep2Radio
        '
        Me.Microstep2Radio.AutoSize = True
        Me.Microstep2Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep2Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep2Radio.Location = New System.Drawing.Point(36, 66)
        Me.Microstep2Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep2Radio.Name = "Microstep2Radio"
        Me.Microstep2Radio.Size = New System.Drawing.Size(17, 30)
        Me.Microstep2Radio.TabIndex = 1
        Me.Microstep2Radio.Text = "2"
        Me.Microstep2Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep2Radio.UseVisualStyleBackColor = True
        '
        'Microstep1Radio
        '
        Me.Microstep1Radio.AutoSize = True
        Me.Microstep1Radio.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Microstep1Radio.Checked = True
        Me.Microstep1Radio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Microstep1Radio.Location = New System.Drawing.Point(11, 28)
        Me.Microstep1Radio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Microstep1Radio.Name = "Microstep1Radio"
        Me.Microstep1Radio.Size = New System.Drawing.Size(17, 30)
        Me.Microstep1Radio.TabIndex = 0
        Me.Microstep1Radio.TabStop = True
        Me.Microstep1Radio.Text = "1"
        Me.Microstep1Radio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Microstep1Radio.UseVisualStyleBackColor = True
        '
        'MicrostepCfgLbl
        '
        Me.MicrostepCfgLbl.AutoSize = True
        Me.MicrostepCfgLbl.Location = New System.Drawing.Point(7, 7)
        Me.MicrostepCfgLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MicrostepCfgLbl.Name = "MicrostepCfgLbl"
        Me.MicrostepCfgLbl.Size = New System.Drawing.Size(58, 13)
        Me.MicrostepCfgLbl.TabIndex = 9
        Me.MicrostepCfgLbl.Text = "Microstep"
        '
        'GoNumStepsBtn
        '
        Me.GoNumStepsBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.GoNumStepsBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GoNumStepsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GoNumStepsBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GoNumStepsBtn.Location = New System.Drawing.Point(11, 142)
        Me.GoNumStepsBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GoNumStepsBtn.Name = "GoNumStepsBtn"
        Me.GoNumStepsBtn.Size = New System.Drawing.Size(104, 50)
        Me.GoNumStepsBtn.TabIndex = 5
        Me.GoNumStepsBtn.Text = "Go Number of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steps"
        Me.GoNumStepsBtn.UseVisualStyleBackColor = False
        '
        'NumStepsIn
        '
        Me.NumStepsIn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.NumStepsIn.Location = New System.Drawing.Point(128, 142)
        Me.NumStepsIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.NumStepsIn.Name = "NumStepsIn"
        Me.NumStepsIn.Size = New System.Drawing.Size(164, 25)
        Me.NumStepsIn.TabIndex = 4
        Me.NumStepsIn.Text = "0"
        Me.NumStepsIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HomeBtn
        '
        Me.HomeBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.HomeBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HomeBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HomeBtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.HomeBtn.Location = New System.Drawing.Point(305, 79)
        Me.HomeBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HomeBtn.Name = "HomeBtn"
        Me.HomeBtn.Size = New System.Drawing.Size(104, 50)
        Me.HomeBtn.TabIndex = 7
        Me.HomeBtn.Text = "Home using home switch"
        Me.HomeBtn.UseVisualStyleBackColor = False
        '
        'SoftHomeBtn
        '
        Me.SoftHomeBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SoftHomeBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoftHomeBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SoftHomeBtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.SoftHomeBtn.Location = New System.Drawing.Point(305, 142)
        Me.SoftHomeBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftHomeBtn.Name = "SoftHomeBtn"
        Me.SoftHomeBtn.Size = New System.Drawing.Size(104, 50)
        Me.SoftHomeBtn.TabIndex = 8
        Me.SoftHomeBtn.Text = "Home Using soft, home"
        Me.SoftHomeBtn.UseVisualStyleBackColor = False
        '
        'ZeroHomeBtn
        '
        Me.ZeroHomeBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ZeroHomeBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZeroHomeBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ZeroHomeBtn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ZeroHomeBtn.Location = New System.Drawing.Point(305, 17)
        Me.ZeroHomeBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ZeroHomeBtn.Name = "ZeroHomeBtn"
        Me.ZeroHomeBtn.Size = New System.Drawing.Size(104, 50)
        Me.ZeroHomeBtn.TabIndex = 6
        Me.ZeroHomeBtn.Text = "Home to 0"
        Me.ZeroHomeBtn.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.MotorCurrentCfgLbl)
        Me.Panel3.Controls.Add(Me.CurOnRadio)
        Me.Panel3.Controls.Add(Me.CurOffRadio)
        Me.Panel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(159, 142)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(254, 46)
        Me.Panel3.TabIndex = 5
        '
        'MotorCurrentCfgLbl
        '
        Me.MotorCurrentCfgLbl.AutoSize = True
        Me.MotorCurrentCfgLbl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.MotorCurrentCfgLbl.Location = New System.Drawing.Point(19, 3)
        Me.MotorCurrentCfgLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MotorCurrentCfgLbl.Name = "MotorCurrentCfgLbl"
        Me.MotorCurrentCfgLbl.Size = New System.Drawing.Size(56, 38)
        Me.MotorCurrentCfgLbl.TabIndex = 2
        Me.MotorCurrentCfgLbl.Text = "Motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Current"
        '
        'CurOnRadio
        '
        Me.CurOnRadio.AutoSize = True
        Me.CurOnRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurOnRadio.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CurOnRadio.Location = New System.Drawing.Point(99, 12)
        Me.CurOnRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CurOnRadio.Name = "CurOnRadio"
        Me.CurOnRadio.Size = New System.Drawing.Size(48, 23)
        Me.CurOnRadio.TabIndex = 0
        Me.CurOnRadio.Text = "ON"
        Me.CurOnRadio.UseVisualStyleBackColor = True
        '
        'CurOffRadio
        '
        Me.CurOffRadio.AutoSize = True
        Me.CurOffRadio.Checked = True
        Me.CurOffRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CurOffRadio.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CurOffRadio.Location = New System.Drawing.Point(182, 12)
        Me.CurOffRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CurOffRadio.Name = "CurOffRadio"
        Me.CurOffRadio.Size = New System.Drawing.Size(52, 23)
        Me.CurOffRadio.TabIndex = 1
        Me.CurOffRadio.TabStop = True
        Me.CurOffRadio.Text = "OFF"
        Me.CurOffRadio.UseVisualStyleBackColor = True
        '
        'SlewBtn
        '
        Me.SlewBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SlewBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SlewBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SlewBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlewBtn.Location = New System.Drawing.Point(13, 19)
        Me.SlewBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SlewBtn.Name = "SlewBtn"
        Me.SlewBtn.Size = New System.Drawing.Size(117, 46)
        Me.SlewBtn.TabIndex = 0
        Me.SlewBtn.Text = "Slew"
        Me.SlewBtn.UseVisualStyleBackColor = False
        '
        'HardStopBtn
        '
        Me.HardStopBtn.BackColor = System.Drawing.Color.LightCoral
        Me.HardStopBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HardStopBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.HardStopBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HardStopBtn.Location = New System.Drawing.Point(13, 81)
        Me.HardStopBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HardStopBtn.Name = "HardStopBtn"
        Me.HardStopBtn.Size = New System.Drawing.Size(117, 46)
        Me.HardStopBtn.TabIndex = 1
        Me.HardStopBtn.Text = "Hard Stop"
        Me.HardStopBtn.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.DirectionCfgLbl)
        Me.Panel4.Controls.Add(Me.DirForwardRadio)
        Me.Panel4.Controls.Add(Me.DirBackwardRadio)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(434, 142)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(254, 46)
        Me.Panel4.TabIndex = 7
        '
        'SoftStopBtn
        '
        Me.SoftStopBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SoftStopBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoftStopBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SoftStopBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoftStopBtn.Location = New System.Drawing.Point(13, 142)
        Me.SoftStopBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftStopBtn.Name = "SoftStopBtn"
        Me.SoftStopBtn.Size = New System.Drawing.Size(117, 46)
        Me.SoftStopBtn.TabIndex = 2
        Me.SoftStopBtn.Text = "Soft Stop"
        Me.SoftStopBtn.UseVisualStyleBackColor = False
        '
        'SaveConfigBtn
        '
        Me.SaveConfigBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SaveConfigBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveConfigBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SaveConfigBtn.Location = New System.Drawing.Point(11, 8)
        Me.SaveConfigBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SaveConfigBtn.Name = "SaveConfigBtn"
        Me.SaveConfigBtn.Size = New System.Drawing.Size(102, 53)
        Me.SaveConfigBtn.TabIndex = 0
        Me.SaveConfigBtn.Text = "Save Current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Profile"
        Me.SlewTip.SetToolTip(Me.SaveConfigBtn, "Saves the current configuration settings to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "driver's on-board memory.")
        Me.SaveConfigBtn.UseVisualStyleBackColor = False
        '
        'ResetDefaultBtn
        '
        Me.ResetDefaultBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ResetDefaultBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ResetDefaultBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ResetDefaultBtn.Location = New System.Drawing.Point(11, 124)
        Me.ResetDefaultBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ResetDefaultBtn.Name = "ResetDefaultBtn"
        Me.ResetDefaultBtn.Size = New System.Drawing.Size(102, 53)
        Me.ResetDefaultBtn.TabIndex = 2
        Me.ResetDefaultBtn.Text = "Reset Profile " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Default"
        Me.SlewTip.SetToolTip(Me.ResetDefaultBtn, "Reverts the softwares configurations back to default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "values and sends them to the driv" &
        "er. Note: This does" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "not overwrite the driver's on-board memory.")
        Me.ResetDefaultBtn.UseVisualStyleBackColor = False
        '
        'FactoryResetbtn
        '
        Me.FactoryResetbtn.BackColor = System.Drawing.Color.MistyRose
        Me.FactoryResetbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FactoryResetbtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.FactoryResetbtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FactoryResetbtn.Location = New System.Drawing.Point(11, 182)
        Me.FactoryResetbtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.FactoryResetbtn.Name = "FactoryResetbtn"
        Me.FactoryResetbtn.Size = New System.Drawing.Size(102, 53)
        Me.FactoryResetbtn.TabIndex = 3
        Me.FactoryResetbtn.Text = "Factory" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reset"
        Me.SlewTip.SetToolTip(Me.FactoryResetbtn, "Reverts all driver settings to factory defaults. Cannot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be reversed.")
        Me.FactoryResetbtn.UseVisualStyleBackColor = False
        '
        'SaveAllBtn
        '
        Me.SaveAllBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SaveAllBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveAllBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SaveAllBtn.Location = New System.Drawing.Point(11, 66)
        Me.SaveAllBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SaveAllBtn.Name = "SaveAllBtn"
        Me.SaveAllBtn.Size = New System.Drawing.Size(102, 53)
        Me.SaveAllBtn.TabIndex = 1
        Me.SaveAllBtn.Text = "Save All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Profiles"
        Me.SlewTip.SetToolTip(Me.SaveAllBtn, "Saves the current configuration settings to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "driver's on-board memory.")
        Me.SaveAllBtn.UseVisualStyleBackColor = False
        '
        'MicrostepVal
        '
        Me.MicrostepVal.AutoSize = True
        Me.MicrostepVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MicrostepVal.Location = New System.Drawing.Point(176, 264)
        Me.MicrostepVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MicrostepVal.Name = "MicrostepVal"
        Me.MicrostepVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MicrostepVal.Size = New System.Drawing.Size(29, 27)
        Me.MicrostepVal.TabIndex = 9
        Me.MicrostepVal.Text = "N/A"
        Me.MicrostepVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BaseSpeedLbl
        '
        Me.BaseSpeedLbl.AutoSize = True
        Me.BaseSpeedLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BaseSpeedLbl.Location = New System.Drawing.Point(7, 19)
        Me.BaseSpeedLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BaseSpeedLbl.Name = "BaseSpeedLbl"
        Me.BaseSpeedLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.BaseSpeedLbl.Size = New System.Drawing.Size(69, 27)
        Me.BaseSpeedLbl.TabIndex = 12
        Me.BaseSpeedLbl.Text = "Base Speed:"
        '
        'DirectionLbl
        '
        Me.DirectionLbl.AutoSize = True
        Me.DirectionLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DirectionLbl.Location = New System.Drawing.Point(7, 208)
        Me.DirectionLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DirectionLbl.Name = "DirectionLbl"
        Me.DirectionLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.DirectionLbl.Size = New System.Drawing.Size(58, 27)
        Me.DirectionLbl.TabIndex = 19
        Me.DirectionLbl.Text = "Direction:"
        '
        'BaseDecelLbl
        '
        Me.BaseDecelLbl.AutoSize = True
        Me.BaseDecelLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BaseDecelLbl.Location = New System.Drawing.Point(7, 154)
        Me.BaseDecelLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BaseDecelLbl.Name = "BaseDecelLbl"
        Me.BaseDecelLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.BaseDecelLbl.Size = New System.Drawing.Size(103, 27)
        Me.BaseDecelLbl.TabIndex = 17
        Me.BaseDecelLbl.Text = "Base Deceleration:"
        '
        'DirectionVal
        '
        Me.DirectionVal.AutoSize = True
        Me.DirectionVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectionVal.Location = New System.Drawing.Point(176, 210)
        Me.DirectionVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DirectionVal.Name = "DirectionVal"
        Me.DirectionVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.DirectionVal.Size = New System.Drawing.Size(29, 27)
        Me.DirectionVal.TabIndex = 7
        Me.DirectionVal.Text = "N/A"
        Me.DirectionVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BaseSpeedVal
        '
        Me.BaseSpeedVal.AutoSize = True
        Me.BaseSpeedVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseSpeedVal.Location = New System.Drawing.Point(176, 21)
        Me.BaseSpeedVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BaseSpeedVal.Name = "BaseSpeedVal"
        Me.BaseSpeedVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.BaseSpeedVal.Size = New System.Drawing.Size(29, 27)
        Me.BaseSpeedVal.TabIndex = 0
        Me.BaseSpeedVal.Text = "N/A"
        Me.BaseSpeedVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaxSpeedLbl
        '
        Me.MaxSpeedLbl.AutoSize = True
        Me.MaxSpeedLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MaxSpeedLbl.Location = New System.Drawing.Point(7, 73)
        Me.MaxSpeedLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MaxSpeedLbl.Name = "MaxSpeedLbl"
        Me.MaxSpeedLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MaxSpeedLbl.Size = New System.Drawing.Size(67, 27)
        Me.MaxSpeedLbl.TabIndex = 14
        Me.MaxSpeedLbl.Text = "Max Speed:"
        '
        'BaseDecelerationVal
        '
        Me.BaseDecelerationVal.AutoSize = True
        Me.BaseDecelerationVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseDecelerationVal.Location = New System.Drawing.Point(176, 156)
        Me.BaseDecelerationVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BaseDecelerationVal.Name = "BaseDecelerationVal"
        Me.BaseDecelerationVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.BaseDecelerationVal.Size = New System.Drawing.Size(29, 27)
        Me.BaseDecelerationVal.TabIndex = 5
        Me.BaseDecelerationVal.Text = "N/A"
        Me.BaseDecelerationVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BaseAccelerationVal
        '
        Me.BaseAccelerationVal.AutoSize = True
        Me.BaseAccelerationVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseAccelerationVal.Location = New System.Drawing.Point(176, 102)
        Me.BaseAccelerationVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BaseAccelerationVal.Name = "BaseAccelerationVal"
        Me.BaseAccelerationVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.BaseAccelerationVal.Size = New System.Drawing.Size(29, 27)
        Me.BaseAccelerationVal.TabIndex = 3
        Me.BaseAccelerationVal.Text = "N/A"
        Me.BaseAccelerationVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MicrostepLbl
        '
        Me.MicrostepLbl.AutoSize = True
        Me.MicrostepLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MicrostepLbl.Location = New System.Drawing.Point(7, 262)
        Me.MicrostepLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MicrostepLbl.Name = "MicrostepLbl"
        Me.MicrostepLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MicrostepLbl.Size = New System.Drawing.Size(63, 27)
        Me.MicrostepLbl.TabIndex = 21
        Me.MicrostepLbl.Text = "Microstep:"
        '
        'MaxSpeedVal
        '
        Me.MaxSpeedVal.AutoSize = True
        Me.MaxSpeedVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxSpeedVal.Location = New System.Drawing.Point(176, 75)
        Me.MaxSpeedVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MaxSpeedVal.Name = "MaxSpeedVal"
        Me.MaxSpeedVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MaxSpeedVal.Size = New System.Drawing.Size(29, 27)
        Me.MaxSpeedVal.TabIndex = 2
        Me.MaxSpeedVal.Text = "N/A"
        Me.MaxSpeedVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaxDecelerationVal
        '
        Me.MaxDecelerationVal.AutoSize = True
        Me.MaxDecelerationVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxDecelerationVal.Location = New System.Drawing.Point(176, 183)
        Me.MaxDecelerationVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MaxDecelerationVal.Name = "MaxDecelerationVal"
        Me.MaxDecelerationVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MaxDecelerationVal.Size = New System.Drawing.Size(29, 27)
        Me.MaxDecelerationVal.TabIndex = 6
        Me.MaxDecelerationVal.Text = "N/A"
        Me.MaxDecelerationVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BaseAccelLbl
        '
        Me.BaseAccelLbl.AutoSize = True
        Me.BaseAccelLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BaseAccelLbl.Location = New System.Drawing.Point(7, 100)
        Me.BaseAccelLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BaseAccelLbl.Name = "BaseAccelLbl"
        Me.BaseAccelLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.BaseAccelLbl.Size = New System.Drawing.Size(103, 27)
        Me.BaseAccelLbl.TabIndex = 15
        Me.BaseAccelLbl.Text = "Base Acceleration:"
        '
        'MotorCurrentVal
        '
        Me.MotorCurrentVal.AutoSize = True
        Me.MotorCurrentVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotorCurrentVal.Location = New System.Drawing.Point(176, 237)
        Me.MotorCurrentVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MotorCurrentVal.Name = "MotorCurrentVal"
        Me.MotorCurrentVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MotorCurrentVal.Size = New System.Drawing.Size(29, 27)
        Me.MotorCurrentVal.TabIndex = 8
        Me.MotorCurrentVal.Text = "N/A"
        Me.MotorCurrentVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaxDecelLbl
        '
        Me.MaxDecelLbl.AutoSize = True
        Me.MaxDecelLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MaxDecelLbl.Location = New System.Drawing.Point(7, 181)
        Me.MaxDecelLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MaxDecelLbl.Name = "MaxDecelLbl"
        Me.MaxDecelLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MaxDecelLbl.Size = New System.Drawing.Size(101, 27)
        Me.MaxDecelLbl.TabIndex = 18
        Me.MaxDecelLbl.Text = "Max Deceleration:"
        '
        'CurPosLbl
        '
        Me.CurPosLbl.AutoSize = True
        Me.CurPosLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CurPosLbl.Location = New System.Drawing.Point(7, 289)
        Me.CurPosLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CurPosLbl.Name = "CurPosLbl"
        Me.CurPosLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.CurPosLbl.Size = New System.Drawing.Size(53, 27)
        Me.CurPosLbl.TabIndex = 22
        Me.CurPosLbl.Text = "Position:"
        '
        'MotorCurrentLbl
        '
        Me.MotorCurrentLbl.AutoSize = True
        Me.MotorCurrentLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MotorCurrentLbl.Location = New System.Drawing.Point(7, 235)
        Me.MotorCurrentLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MotorCurrentLbl.Name = "MotorCurrentLbl"
        Me.MotorCurrentLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MotorCurrentLbl.Size = New System.Drawing.Size(86, 27)
        Me.MotorCurrentLbl.TabIndex = 20
        Me.MotorCurrentLbl.Text = "Motor Current:"
        '
        'MaxAccelLbl
        '
        Me.MaxAccelLbl.AutoSize = True
        Me.MaxAccelLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MaxAccelLbl.Location = New System.Drawing.Point(7, 127)
        Me.MaxAccelLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MaxAccelLbl.Name = "MaxAccelLbl"
        Me.MaxAccelLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MaxAccelLbl.Size = New System.Drawing.Size(101, 27)
        Me.MaxAccelLbl.TabIndex = 16
        Me.MaxAccelLbl.Text = "Max Acceleration:"
        '
        'PositionVal
        '
        Me.PositionVal.AutoSize = True
        Me.PositionVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PositionVal.Location = New System.Drawing.Point(176, 291)
        Me.PositionVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PositionVal.Name = "PositionVal"
        Me.PositionVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.PositionVal.Size = New System.Drawing.Size(29, 27)
        Me.PositionVal.TabIndex = 10
        Me.PositionVal.Text = "N/A"
        Me.PositionVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MidSpeedVal
        '
        Me.MidSpeedVal.AutoSize = True
        Me.MidSpeedVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MidSpeedVal.Location = New System.Drawing.Point(176, 48)
        Me.MidSpeedVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MidSpeedVal.Name = "MidSpeedVal"
        Me.MidSpeedVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MidSpeedVal.Size = New System.Drawing.Size(29, 27)
        Me.MidSpeedVal.TabIndex = 1
        Me.MidSpeedVal.Text = "N/A"
        Me.MidSpeedVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MidSpeedLbl
        '
        Me.MidSpeedLbl.AutoSize = True
        Me.MidSpeedLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MidSpeedLbl.Location = New System.Drawing.Point(7, 46)
        Me.MidSpeedLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MidSpeedLbl.Name = "MidSpeedLbl"
        Me.MidSpeedLbl.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MidSpeedLbl.Size = New System.Drawing.Size(66, 27)
        Me.MidSpeedLbl.TabIndex = 13
        Me.MidSpeedLbl.Text = "Mid Speed:"
        '
        'MaxAccelerationVal
        '
        Me.MaxAccelerationVal.AutoSize = True
        Me.MaxAccelerationVal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxAccelerationVal.Location = New System.Drawing.Point(176, 129)
        Me.MaxAccelerationVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MaxAccelerationVal.Name = "MaxAccelerationVal"
        Me.MaxAccelerationVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 10)
        Me.MaxAccelerationVal.Size = New System.Drawing.Size(29, 27)
        Me.MaxAccelerationVal.TabIndex = 4
        Me.MaxAccelerationVal.Text = "N/A"
        Me.MaxAccelerationVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 17)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Label24.Size = New System.Drawing.Size(103, 24)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Enc Autocorrect:"
        '
        'EncPositionVal
        '
        Me.EncPositionVal.AutoSize = True
        Me.EncPositionVal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncPositionVal.Location = New System.Drawing.Point(176, 257)
        Me.EncPositionVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EncPositionVal.Name = "EncPositionVal"
        Me.EncPositionVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.EncPositionVal.Size = New System.Drawing.Size(31, 24)
        Me.EncPositionVal.TabIndex = 39
        Me.EncPositionVal.Text = "N/A"
        Me.EncPositionVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AutoCorrectVal
        '
        Me.AutoCorrectVal.AutoSize = True
        Me.AutoCorrectVal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoCorrectVal.Location = New System.Drawing.Point(176, 17)
        Me.AutoCorrectVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AutoCorrectVal.Name = "AutoCorrectVal"
        Me.AutoCorrectVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.AutoCorrectVal.Size = New System.Drawing.Size(31, 24)
        Me.AutoCorrectVal.TabIndex = 31
        Me.AutoCorrectVal.Text = "N/A"
        Me.AutoCorrectVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 209)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Label19.Size = New System.Drawing.Size(82, 24)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Enc Window:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(7, 113)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Label22.Size = New System.Drawing.Size(106, 24)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Enc Motor Ratio:"
        '
        'RetriesVal
        '
        Me.RetriesVal.AutoSize = True
        Me.RetriesVal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetriesVal.Location = New System.Drawing.Point(176, 161)
        Me.RetriesVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RetriesVal.Name = "RetriesVal"
        Me.RetriesVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.RetriesVal.Size = New System.Drawing.Size(31, 24)
        Me.RetriesVal.TabIndex = 34
        Me.RetriesVal.Text = "N/A"
        Me.RetriesVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MotorRatioVal
        '
        Me.MotorRatioVal.AutoSize = True
        Me.MotorRatioVal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotorRatioVal.Location = New System.Drawing.Point(176, 113)
        Me.MotorRatioVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MotorRatioVal.Name = "MotorRatioVal"
        Me.MotorRatioVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.MotorRatioVal.Size = New System.Drawing.Size(31, 24)
        Me.MotorRatioVal.TabIndex = 33
        Me.MotorRatioVal.Text = "N/A"
        Me.MotorRatioVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DelayVal
        '
        Me.DelayVal.AutoSize = True
        Me.DelayVal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelayVal.Location = New System.Drawing.Point(176, 65)
        Me.DelayVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DelayVal.Name = "DelayVal"
        Me.DelayVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.DelayVal.Size = New System.Drawing.Size(31, 24)
        Me.DelayVal.TabIndex = 32
        Me.DelayVal.Text = "N/A"
        Me.DelayVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(7, 257)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Label26.Size = New System.Drawing.Size(81, 24)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Enc Position:"
        '
        'WindowVal
        '
        Me.WindowVal.AutoSize = True
        Me.WindowVal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowVal.Location = New System.Drawing.Point(176, 209)
        Me.WindowVal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.WindowVal.Name = "WindowVal"
        Me.WindowVal.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.WindowVal.Size = New System.Drawing.Size(31, 24)
        Me.WindowVal.TabIndex = 36
        Me.WindowVal.Text = "N/A"
        Me.WindowVal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 161)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Label21.Size = New System.Drawing.Size(75, 24)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Enc Retries:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 65)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(0, 2, 0, 5)
        Me.Label23.Size = New System.Drawing.Size(67, 24)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Enc Delay:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectionStatus, Me.AxisStatus, Me.ComPortStatus, Me.DeviceIDStatus, Me.MotorStatusTS})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 855)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1323, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ConnectionStatus
        '
        Me.ConnectionStatus.ForeColor = System.Drawing.Color.Black
        Me.ConnectionStatus.Name = "ConnectionStatus"
        Me.ConnectionStatus.Size = New System.Drawing.Size(79, 17)
        Me.ConnectionStatus.Text = "Disconnected"
        '
        'AxisStatus
        '
        Me.AxisStatus.Name = "AxisStatus"
        Me.AxisStatus.Size = New System.Drawing.Size(40, 17)
        Me.AxisStatus.Text = "Axis: 0"
        '
        'ComPortStatus
        '
        Me.ComPortStatus.Name = "ComPortStatus"
        Me.ComPortStatus.Size = New System.Drawing.Size(41, 17)
        Me.ComPortStatus.Text = "COM1"
        '
        'DeviceIDStatus
        '
        Me.DeviceIDStatus.Name = "DeviceIDStatus"
        Me.DeviceIDStatus.Size = New System.Drawing.Size(96, 17)
        Me.DeviceIDStatus.Text = "Device Unknown"
        '
        'MotorStatusTS
        '
        Me.MotorStatusTS.ForeColor = System.Drawing.Color.Red
        Me.MotorStatusTS.Name = "MotorStatusTS"
        Me.MotorStatusTS.Size = New System.Drawing.Size(36, 17)
        Me.MotorStatusTS.Text = "Brake"
        Me.MotorStatusTS.Visible = False
        '
        'RampBox
        '
        Me.RampBox.BackColor = System.Drawing.Color.White
        Me.RampBox.Controls.Add(Me.MidSpeedIn)
        Me.RampBox.Controls.Add(Me.SetSpeedBtn)
        Me.RampBox.Controls.Add(Me.Label9)
        Me.RampBox.Controls.Add(Me.SetAccelBtn)
        Me.RampBox.Controls.Add(Me.BaseSpeedIn)
        Me.RampBox.Controls.Add(Me.Label4)
        Me.RampBox.Controls.Add(Me.MaxSpeedIn)
        Me.RampBox.Controls.Add(Me.Label6)
        Me.RampBox.Controls.Add(Me.Label3)
        Me.RampBox.Controls.Add(Me.MaxAccelIn)
        Me.RampBox.Controls.Add(Me.Label8)
        Me.RampBox.Controls.Add(Me.BaseAccelIn)
        Me.RampBox.Controls.Add(Me.SetDecelBtn)
        Me.RampBox.Controls.Add(Me.BaseDecelIn)
        Me.RampBox.Controls.Add(Me.Label7)
        Me.RampBox.Controls.Add(Me.MaxDecelIn)
        Me.RampBox.Controls.Add(Me.Label5)
        Me.RampBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RampBox.Location = New System.Drawing.Point(14, 436)
        Me.RampBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RampBox.Name = "RampBox"
        Me.RampBox.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RampBox.Size = New System.Drawing.Size(292, 410)
        Me.RampBox.TabIndex = 2
        Me.RampBox.TabStop = False
        Me.RampBox.Text = "Ramp Configurations"
        '
        'MenuTabControl
        '
        Me.MenuTabControl.Controls.Add(Me.MenuTab)
        Me.MenuTabControl.Controls.Add(Me.ProgramTab)
        Me.MenuTabControl.Location = New System.Drawing.Point(614, 27)
        Me.MenuTabControl.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MenuTabControl.Name = "MenuTabControl"
        Me.MenuTabControl.SelectedIndex = 0
        Me.MenuTabControl.Size = New System.Drawing.Size(700, 403)
        Me.MenuTabControl.TabIndex = 6
        '
        'MenuTab
        '
        Me.MenuTab.BackColor = System.Drawing.Color.White
        Me.MenuTab.Controls.Add(Me.ResetDefaultBtn)
        Me.MenuTab.Controls.Add(Me.FactoryResetbtn)
        Me.MenuTab.Controls.Add(Me.Label29)
        Me.MenuTab.Controls.Add(Me.LogBox)
        Me.MenuTab.Controls.Add(Me.Label27)
        Me.MenuTab.Controls.Add(Me.P2SelectBtn)
        Me.MenuTab.Controls.Add(Me.P1SelectBtn)
        Me.MenuTab.Controls.Add(Me.P0SelectBtn)
        Me.MenuTab.Controls.Add(Me.SaveAllBtn)
        Me.MenuTab.Controls.Add(Me.VerifyParametersBtn)
        Me.MenuTab.Controls.Add(Me.SaveConfigBtn)
        Me.MenuTab.Location = New System.Drawing.Point(4, 24)
        Me.MenuTab.Name = "MenuTab"
        Me.MenuTab.Size = New System.Drawing.Size(692, 375)
        Me.MenuTab.TabIndex = 3
        Me.MenuTab.Text = "Menu"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(128, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 15)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "Log"
        '
        'LogBox
        '
        Me.LogBox.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LogBox.FormattingEnabled = True
        Me.LogBox.HorizontalScrollbar = True
        Me.LogBox.ItemHeight = 17
        Me.LogBox.Location = New System.Drawing.Point(121, 17)
        Me.LogBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.LogBox.Size = New System.Drawing.Size(560, 276)
        Me.LogBox.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label27.Location = New System.Drawing.Point(296, 295)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 21)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Select Profile"
        '
        'P2SelectBtn
        '
        Me.P2SelectBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.P2SelectBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P2SelectBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.P2SelectBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.P2SelectBtn.Location = New System.Drawing.Point(463, 318)
        Me.P2SelectBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P2SelectBtn.Name = "P2SelectBtn"
        Me.P2SelectBtn.Size = New System.Drawing.Size(218, 46)
        Me.P2SelectBtn.TabIndex = 7
        Me.P2SelectBtn.Text = "Profile 2"
        Me.P2SelectBtn.UseVisualStyleBackColor = False
        '
        'P1SelectBtn
        '
        Me.P1SelectBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.P1SelectBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P1SelectBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.P1SelectBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.P1SelectBtn.Location = New System.Drawing.Point(237, 318)
        Me.P1SelectBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P1SelectBtn.Name = "P1SelectBtn"
        Me.P1SelectBtn.Size = New System.Drawing.Size(218, 46)
        Me.P1SelectBtn.TabIndex = 6
        Me.P1SelectBtn.Text = "Profile 1"
        Me.P1SelectBtn.UseVisualStyleBackColor = False
        '
        'P0SelectBtn
        '
        Me.P0SelectBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.P0SelectBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P0SelectBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.P0SelectBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.P0SelectBtn.Location = New System.Drawing.Point(11, 318)
        Me.P0SelectBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P0SelectBtn.Name = "P0SelectBtn"
        Me.P0SelectBtn.Size = New System.Drawing.Size(218, 46)
        Me.P0SelectBtn.TabIndex = 5
        Me.P0SelectBtn.Text = "Profile 0"
        Me.P0SelectBtn.UseVisualStyleBackColor = False
        '
        'VerifyParametersBtn
        '
        Me.VerifyParametersBtn.BackColor = System.Drawing.Color.LightCyan
        Me.VerifyParametersBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VerifyParametersBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.VerifyParametersBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerifyParametersBtn.Location = New System.Drawing.Point(11, 240)
        Me.VerifyParametersBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.VerifyParametersBtn.Name = "VerifyParametersBtn"
        Me.VerifyParametersBtn.Size = New System.Drawing.Size(102, 53)
        Me.VerifyParametersBtn.TabIndex = 4
        Me.VerifyParametersBtn.Text = "Verify Parameters"
        Me.VerifyParametersBtn.UseVisualStyleBackColor = False
        '
        'ProgramTab
        '
        Me.ProgramTab.BackColor = System.Drawing.Color.White
        Me.ProgramTab.Controls.Add(Me.ProfileRegisterViewer2)
        Me.ProgramTab.Controls.Add(Me.ProfileRegisterViewer1)
        Me.ProgramTab.Controls.Add(Me.ProfileRegisterViewer0)
        Me.ProgramTab.Controls.Add(Me.Panel8)
        Me.ProgramTab.Controls.Add(Me.Panel7)
        Me.ProgramTab.Controls.Add(Me.Panel5)
        Me.ProgramTab.Controls.Add(Me.Panel1)
        Me.ProgramTab.Controls.Add(Me.Label11)
        Me.ProgramTab.Controls.Add(Me.Panel2)
        Me.ProgramTab.Location = New System.Drawing.Point(4, 24)
        Me.ProgramTab.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ProgramTab.Name = "ProgramTab"
        Me.ProgramTab.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ProgramTab.Size = New System.Drawing.Size(692, 375)
        Me.ProgramTab.TabIndex = 0
        Me.ProgramTab.Text = "Program"
        '
        'ProfileRegisterViewer2
        '
        Me.ProfileRegisterViewer2.BackColor = System.Drawing.Color.White
        Me.ProfileRegisterViewer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProfileRegisterViewer2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileRegisterViewer2.Location = New System.Drawing.Point(545, 13)
        Me.ProfileRegisterViewer2.Margin = New System.Windows.Forms.Padding(4)
        Me.ProfileRegisterViewer2.Name = "ProfileRegisterViewer2"
        Me.ProfileRegisterViewer2.Size = New System.Drawing.Size(139, 200)
        Me.ProfileRegisterViewer2.TabIndex = 22
        '
        'ProfileRegisterViewer1
        '
        Me.ProfileRegisterViewer1.BackColor = System.Drawing.Color.White
        Me.ProfileRegisterViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProfileRegisterViewer1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileRegisterViewer1.Location = New System.Drawing.Point(399, 13)
        Me.ProfileRegisterViewer1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProfileRegisterViewer1.Name = "ProfileRegisterViewer1"
        Me.ProfileRegisterViewer1.Size = New System.Drawing.Size(139, 200)
        Me.ProfileRegisterViewer1.TabIndex = 21
        '
        'ProfileRegisterViewer0
        '
        Me.ProfileRegisterViewer0.BackColor = System.Drawing.Color.White
        Me.ProfileRegisterViewer0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProfileRegisterViewer0.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileRegisterViewer0.Location = New System.Drawing.Point(252, 13)
        Me.ProfileRegisterViewer0.Margin = New System.Windows.Forms.Padding(4)
        Me.ProfileRegisterViewer0.Name = "ProfileRegisterViewer0"
        Me.ProfileRegisterViewer0.Size = New System.Drawing.Size(139, 200)
        Me.ProfileRegisterViewer0.TabIndex = 20
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label18)
        Me.Panel8.Controls.Add(Me.ZeroEncOnRadio)
        Me.Panel8.Controls.Add(Me.ZeroEncOffRadio)
        Me.Panel8.Location = New System.Drawing.Point(484, 223)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(200, 40)
        Me.Panel8.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 4)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 30)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Zero Enc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on Startup"
        '
        'ZeroEncOnRadio
        '
        Me.ZeroEncOnRadio.AutoSize = True
        Me.ZeroEncOnRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZeroEncOnRadio.Location = New System.Drawing.Point(89, 10)
        Me.ZeroEncOnRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ZeroEncOnRadio.Name = "ZeroEncOnRadio"
        Me.ZeroEncOnRadio.Size = New System.Drawing.Size(43, 19)
        Me.ZeroEncOnRadio.TabIndex = 0
        Me.ZeroEncOnRadio.Text = "ON"
        Me.ZeroEncOnRadio.UseVisualStyleBackColor = True
        '
        'ZeroEncOffRadio
        '
        Me.ZeroEncOffRadio.AutoSize = True
        Me.ZeroEncOffRadio.Checked = True
        Me.ZeroEncOffRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZeroEncOffRadio.Location = New System.Drawing.Point(148, 10)
        Me.ZeroEncOffRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ZeroEncOffRadio.Name = "ZeroEncOffRadio"
        Me.ZeroEncOffRadio.Size = New System.Drawing.Size(46, 19)
        Me.ZeroEncOffRadio.TabIndex = 1
        Me.ZeroEncOffRadio.TabStop = True
        Me.ZeroEncOffRadio.Text = "OFF"
        Me.ZeroEncOffRadio.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.RangeVal)
        Me.Panel7.Controls.Add(Me.ProgramBtn)
        Me.Panel7.Controls.Add(Me.CmdParamLbl)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.CmdTypeLbl)
        Me.Panel7.Controls.Add(Me.ProgramCmdIn)
        Me.Panel7.Controls.Add(Me.CurProLbl)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Controls.Add(Me.ProgramParameterIn)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Location = New System.Drawing.Point(18, 13)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(228, 341)
        Me.Panel7.TabIndex = 16
        '
        'RangeVal
        '
        Me.RangeVal.AutoSize = True
        Me.RangeVal.Location = New System.Drawing.Point(3, 244)
        Me.RangeVal.Name = "RangeVal"
        Me.RangeVal.Size = New System.Drawing.Size(79, 15)
        Me.RangeVal.TabIndex = 16
        Me.RangeVal.Text = "Valid Range: -"
        '
        'ProgramBtn
        '
        Me.ProgramBtn.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ProgramBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ProgramBtn.Location = New System.Drawing.Point(8, 272)
        Me.ProgramBtn.Name = "ProgramBtn"
        Me.ProgramBtn.Size = New System.Drawing.Size(211, 36)
        Me.ProgramBtn.TabIndex = 8
        Me.ProgramBtn.Text = "Program"
        Me.ProgramBtn.UseVisualStyleBackColor = False
        '
        'CmdParamLbl
        '
        Me.CmdParamLbl.AutoSize = True
        Me.CmdParamLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CmdParamLbl.Location = New System.Drawing.Point(145, 97)
        Me.CmdParamLbl.Name = "CmdParamLbl"
        Me.CmdParamLbl.Size = New System.Drawing.Size(29, 15)
        Me.CmdParamLbl.TabIndex = 13
        Me.CmdParamLbl.Text = "N/A"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 199)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 15)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Command Parameter:"
        '
        'CmdTypeLbl
        '
        Me.CmdTypeLbl.AutoSize = True
        Me.CmdTypeLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CmdTypeLbl.Location = New System.Drawing.Point(145, 62)
        Me.CmdTypeLbl.Name = "CmdTypeLbl"
        Me.CmdTypeLbl.Size = New System.Drawing.Size(29, 15)
        Me.CmdTypeLbl.TabIndex = 12
        Me.CmdTypeLbl.Text = "N/A"
        '
        'ProgramCmdIn
        '
        Me.ProgramCmdIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgramCmdIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProgramCmdIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProgramCmdIn.FormattingEnabled = True
        Me.ProgramCmdIn.Items.AddRange(New Object() {"None", "Go Number of Steps", "Go to Position", "Set Position", "Slew"})
        Me.ProgramCmdIn.Location = New System.Drawing.Point(8, 164)
        Me.ProgramCmdIn.MaxDropDownItems = 5
        Me.ProgramCmdIn.Name = "ProgramCmdIn"
        Me.ProgramCmdIn.Size = New System.Drawing.Size(211, 23)
        Me.ProgramCmdIn.TabIndex = 9
        '
        'CurProLbl
        '
        Me.CurProLbl.AutoSize = True
        Me.CurProLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CurProLbl.Location = New System.Drawing.Point(145, 27)
        Me.CurProLbl.Name = "CurProLbl"
        Me.CurProLbl.Size = New System.Drawing.Size(13, 15)
        Me.CurProLbl.TabIndex = 11
        Me.CurProLbl.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 147)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 15)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Command Type:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label14.Location = New System.Drawing.Point(3, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Command Parameter:"
        '
        'ProgramParameterIn
        '
        Me.ProgramParameterIn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ProgramParameterIn.Location = New System.Drawing.Point(8, 216)
        Me.ProgramParameterIn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ProgramParameterIn.Name = "ProgramParameterIn"
        Me.ProgramParameterIn.Size = New System.Drawing.Size(211, 25)
        Me.ProgramParameterIn.TabIndex = 10
        Me.ProgramParameterIn.Text = "0"
        Me.ProgramParameterIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label13.Location = New System.Drawing.Point(3, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Command Type:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label12.Location = New System.Drawing.Point(3, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Current Profile:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.HardRadio)
        Me.Panel5.Controls.Add(Me.SoftRadio)
        Me.Panel5.Location = New System.Drawing.Point(252, 223)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(205, 40)
        Me.Panel5.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(2, 12)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Reference Stop"
        '
        'HardRadio
        '
        Me.HardRadio.AutoSize = True
        Me.HardRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HardRadio.Location = New System.Drawing.Point(96, 10)
        Me.HardRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.HardRadio.Name = "HardRadio"
        Me.HardRadio.Size = New System.Drawing.Size(51, 19)
        Me.HardRadio.TabIndex = 0
        Me.HardRadio.Text = "Hard"
        Me.HardRadio.UseVisualStyleBackColor = True
        '
        'SoftRadio
        '
        Me.SoftRadio.AutoSize = True
        Me.SoftRadio.Checked = True
        Me.SoftRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoftRadio.Location = New System.Drawing.Point(155, 10)
        Me.SoftRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SoftRadio.Name = "SoftRadio"
        Me.SoftRadio.Size = New System.Drawing.Size(46, 19)
        Me.SoftRadio.TabIndex = 1
        Me.SoftRadio.TabStop = True
        Me.SoftRadio.Text = "Soft"
        Me.SoftRadio.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(346, 324)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(226, 30)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "*Configuration must be saved for startup " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  options to work." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'EncoderBox
        '
        Me.EncoderBox.BackColor = System.Drawing.Color.White
        Me.EncoderBox.Controls.Add(Me.Label31)
        Me.EncoderBox.Controls.Add(Me.EncHomeCheckBox)
        Me.EncoderBox.Controls.Add(Me.MotorRatioBtn)
        Me.EncoderBox.Controls.Add(Me.EncDelayIn)
        Me.EncoderBox.Controls.Add(Me.PositionCheckBox)
        Me.EncoderBox.Controls.Add(Me.EncWindowIn)
        Me.EncoderBox.Controls.Add(Me.RevolutionsIn)
        Me.EncoderBox.Controls.Add(Me.MotorRatioIn)
        Me.EncoderBox.Controls.Add(Me.EncoderResetBtn)
        Me.EncoderBox.Controls.Add(Me.EncRetriesIn)
        Me.EncoderBox.Controls.Add(Me.EncDelayBtn)
        Me.EncoderBox.Controls.Add(Me.EncRetriesBtn)
        Me.EncoderBox.Controls.Add(Me.Panel9)
        Me.EncoderBox.Controls.Add(Me.EncWindowBtn)
        Me.EncoderBox.Controls.Add(Me.GoNumOfRevBtn)
        Me.EncoderBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncoderBox.Location = New System.Drawing.Point(316, 436)
        Me.EncoderBox.Name = "EncoderBox"
        Me.EncoderBox.Size = New System.Drawing.Size(292, 410)
        Me.EncoderBox.TabIndex = 3
        Me.EncoderBox.TabStop = False
        Me.EncoderBox.Text = "Encoder Configurations"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label31.Location = New System.Drawing.Point(12, 254)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(237, 15)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "*Set Num of steps = 1 revolution before use"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MotorBox
        '
        Me.MotorBox.BackColor = System.Drawing.Color.White
        Me.MotorBox.Controls.Add(Me.HoldCurrentAmps)
        Me.MotorBox.Controls.Add(Me.RunCurrentAmps)
        Me.MotorBox.Controls.Add(Me.HoldCurrentLabel)
        Me.MotorBox.Controls.Add(Me.SlewBtn)
        Me.MotorBox.Controls.Add(Me.HardStopBtn)
        Me.MotorBox.Controls.Add(Me.RunCurrentIn)
        Me.MotorBox.Controls.Add(Me.HoldCurrentIn)
        Me.MotorBox.Controls.Add(Me.RunCurrentTrackBar)
        Me.MotorBox.Controls.Add(Me.SoftStopBtn)
        Me.MotorBox.Controls.Add(Me.Panel3)
        Me.MotorBox.Controls.Add(Me.Panel6)
        Me.MotorBox.Controls.Add(Me.Panel4)
        Me.MotorBox.Controls.Add(Me.RunCurrentLabel)
        Me.MotorBox.Controls.Add(Me.HoldCurrentTrackBar)
        Me.MotorBox.Location = New System.Drawing.Point(614, 436)
        Me.MotorBox.Name = "MotorBox"
        Me.MotorBox.Size = New System.Drawing.Size(700, 200)
        Me.MotorBox.TabIndex = 4
        Me.MotorBox.TabStop = False
        Me.MotorBox.Text = "Motor Control"
        '
        'HoldCurrentAmps
        '
        Me.HoldCurrentAmps.Location = New System.Drawing.Point(356, 115)
        Me.HoldCurrentAmps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HoldCurrentAmps.Name = "HoldCurrentAmps"
        Me.HoldCurrentAmps.Size = New System.Drawing.Size(71, 15)
        Me.HoldCurrentAmps.TabIndex = 24
        Me.HoldCurrentAmps.Text = "N/A A"
        Me.HoldCurrentAmps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RunCurrentAmps
        '
        Me.RunCurrentAmps.Location = New System.Drawing.Point(357, 62)
        Me.RunCurrentAmps.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RunCurrentAmps.Name = "RunCurrentAmps"
        Me.RunCurrentAmps.Size = New System.Drawing.Size(71, 15)
        Me.RunCurrentAmps.TabIndex = 23
        Me.RunCurrentAmps.Text = "N/A A"
        Me.RunCurrentAmps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PositionBox
        '
        Me.PositionBox.BackColor = System.Drawing.Color.White
        Me.PositionBox.Controls.Add(Me.SetNumOfStepsBtn)
        Me.PositionBox.Controls.Add(Me.GroupBox3)
        Me.PositionBox.Controls.Add(Me.SetPositionBtn)
        Me.PositionBox.Controls.Add(Me.NumStepsIn)
        Me.PositionBox.Controls.Add(Me.SetPositionIn)
        Me.PositionBox.Controls.Add(Me.GoNumStepsBtn)
        Me.PositionBox.Controls.Add(Me.ZeroHomeBtn)
        Me.PositionBox.Controls.Add(Me.HomeBtn)
        Me.PositionBox.Controls.Add(Me.GoToPositionBtn)
        Me.PositionBox.Controls.Add(Me.PositionIn)
        Me.PositionBox.Controls.Add(Me.SoftHomeBtn)
        Me.PositionBox.Location = New System.Drawing.Point(614, 646)
        Me.PositionBox.Name = "PositionBox"
        Me.PositionBox.Size = New System.Drawing.Size(700, 200)
        Me.PositionBox.TabIndex = 5
        Me.PositionBox.TabStop = False
        Me.PositionBox.Text = "Positional Movement"
        '
        'SetNumOfStepsBtn
        '
        Me.SetNumOfStepsBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SetNumOfStepsBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SetNumOfStepsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SetNumOfStepsBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SetNumOfStepsBtn.Location = New System.Drawing.Point(128, 168)
        Me.SetNumOfStepsBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.SetNumOfStepsBtn.Name = "SetNumOfStepsBtn"
        Me.SetNumOfStepsBtn.Size = New System.Drawing.Size(164, 24)
        Me.SetNumOfStepsBtn.TabIndex = 10
        Me.SetNumOfStepsBtn.Text = "Set Num of steps"
        Me.SetNumOfStepsBtn.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DistanceUnit)
        Me.GroupBox3.Controls.Add(Me.LeadPitchUnit)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.MotorRatioCalcLbl)
        Me.GroupBox3.Controls.Add(Me.EncLinesBox)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.StepsCalcLbl)
        Me.GroupBox3.Controls.Add(Me.LeadPitchBox)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.DistanceBox)
        Me.GroupBox3.Controls.Add(Me.StepsPerRevBox)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Panel10)
        Me.GroupBox3.Location = New System.Drawing.Point(418, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(282, 200)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Unit Converter/Ratio Calculator"
        '
        'DistanceUnit
        '
        Me.DistanceUnit.AutoSize = True
        Me.DistanceUnit.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DistanceUnit.Location = New System.Drawing.Point(213, 143)
        Me.DistanceUnit.Name = "DistanceUnit"
        Me.DistanceUnit.Size = New System.Drawing.Size(29, 15)
        Me.DistanceUnit.TabIndex = 20
        Me.DistanceUnit.Text = "mm"
        '
        'LeadPitchUnit
        '
        Me.LeadPitchUnit.AutoSize = True
        Me.LeadPitchUnit.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LeadPitchUnit.Location = New System.Drawing.Point(213, 113)
        Me.LeadPitchUnit.Name = "LeadPitchUnit"
        Me.LeadPitchUnit.Size = New System.Drawing.Size(50, 15)
        Me.LeadPitchUnit.TabIndex = 19
        Me.LeadPitchUnit.Text = "mm/rev"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label33.Location = New System.Drawing.Point(213, 85)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 15)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "lines"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label32.Location = New System.Drawing.Point(213, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 15)
        Me.Label32.TabIndex = 17
        Me.Label32.Text = "steps"
        '
        'MotorRatioCalcLbl
        '
        Me.MotorRatioCalcLbl.AutoSize = True
        Me.MotorRatioCalcLbl.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.MotorRatioCalcLbl.Location = New System.Drawing.Point(126, 172)
        Me.MotorRatioCalcLbl.Name = "MotorRatioCalcLbl"
        Me.MotorRatioCalcLbl.Size = New System.Drawing.Size(97, 15)
        Me.MotorRatioCalcLbl.TabIndex = 16
        Me.MotorRatioCalcLbl.Text = "Motor Ratio: 0.05"
        '
        'EncLinesBox
        '
        Me.EncLinesBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EncLinesBox.Location = New System.Drawing.Point(82, 81)
        Me.EncLinesBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.EncLinesBox.Name = "EncLinesBox"
        Me.EncLinesBox.Size = New System.Drawing.Size(124, 23)
        Me.EncLinesBox.TabIndex = 15
        Me.EncLinesBox.Text = "1000"
        Me.EncLinesBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 85)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 15)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Enc. Lines:"
        '
        'StepsCalcLbl
        '
        Me.StepsCalcLbl.AutoSize = True
        Me.StepsCalcLbl.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.StepsCalcLbl.Location = New System.Drawing.Point(10, 172)
        Me.StepsCalcLbl.Name = "StepsCalcLbl"
        Me.StepsCalcLbl.Size = New System.Drawing.Size(47, 15)
        Me.StepsCalcLbl.TabIndex = 13
        Me.StepsCalcLbl.Text = "Steps: 0"
        '
        'LeadPitchBox
        '
        Me.LeadPitchBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeadPitchBox.Location = New System.Drawing.Point(82, 109)
        Me.LeadPitchBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LeadPitchBox.Name = "LeadPitchBox"
        Me.LeadPitchBox.Size = New System.Drawing.Size(124, 23)
        Me.LeadPitchBox.TabIndex = 12
        Me.LeadPitchBox.Text = "0"
        Me.LeadPitchBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 113)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 15)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Lead/Pitch:"
        '
        'DistanceBox
        '
        Me.DistanceBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceBox.Location = New System.Drawing.Point(82, 139)
        Me.DistanceBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DistanceBox.Name = "DistanceBox"
        Me.DistanceBox.Size = New System.Drawing.Size(124, 23)
        Me.DistanceBox.TabIndex = 10
        Me.DistanceBox.Text = "0"
        Me.DistanceBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StepsPerRevBox
        '
        Me.StepsPerRevBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StepsPerRevBox.Location = New System.Drawing.Point(82, 51)
        Me.StepsPerRevBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.StepsPerRevBox.Name = "StepsPerRevBox"
        Me.StepsPerRevBox.Size = New System.Drawing.Size(124, 23)
        Me.StepsPerRevBox.TabIndex = 9
        Me.StepsPerRevBox.Text = "200"
        Me.StepsPerRevBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 143)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 15)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Distance:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 15)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Steps/Rev:"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Controls.Add(Me.InchesRadio)
        Me.Panel10.Controls.Add(Me.MmRadio)
        Me.Panel10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel10.Location = New System.Drawing.Point(10, 17)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(260, 28)
        Me.Panel10.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label15.Location = New System.Drawing.Point(9, 4)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 19)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Distance Unit:"
        '
        'InchesRadio
        '
        Me.InchesRadio.AutoSize = True
        Me.InchesRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InchesRadio.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.InchesRadio.Location = New System.Drawing.Point(132, 2)
        Me.InchesRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.InchesRadio.Name = "InchesRadio"
        Me.InchesRadio.Size = New System.Drawing.Size(38, 23)
        Me.InchesRadio.TabIndex = 0
        Me.InchesRadio.Text = "in"
        Me.InchesRadio.UseVisualStyleBackColor = True
        '
        'MmRadio
        '
        Me.MmRadio.AutoSize = True
        Me.MmRadio.Checked = True
        Me.MmRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MmRadio.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.MmRadio.Location = New System.Drawing.Point(199, 2)
        Me.MmRadio.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MmRadio.Name = "MmRadio"
        Me.MmRadio.Size = New System.Drawing.Size(51, 23)
        Me.MmRadio.TabIndex = 1
        Me.MmRadio.TabStop = True
        Me.MmRadio.Text = "mm"
        Me.MmRadio.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.MicrostepVal)
        Me.GroupBox1.Controls.Add(Me.BaseSpeedLbl)
        Me.GroupBox1.Controls.Add(Me.MotorCurrentLbl)
        Me.GroupBox1.Controls.Add(Me.BaseAccelLbl)
        Me.GroupBox1.Controls.Add(Me.BaseDecelerationVal)
        Me.GroupBox1.Controls.Add(Me.MaxAccelerationVal)
        Me.GroupBox1.Controls.Add(Me.MaxSpeedLbl)
        Me.GroupBox1.Controls.Add(Me.DirectionLbl)
        Me.GroupBox1.Controls.Add(Me.MaxAccelLbl)
        Me.GroupBox1.Controls.Add(Me.MaxDecelerationVal)
        Me.GroupBox1.Controls.Add(Me.BaseAccelerationVal)
        Me.GroupBox1.Controls.Add(Me.MidSpeedLbl)
        Me.GroupBox1.Controls.Add(Me.BaseSpeedVal)
        Me.GroupBox1.Controls.Add(Me.MotorCurrentVal)
        Me.GroupBox1.Controls.Add(Me.CurPosLbl)
        Me.GroupBox1.Controls.Add(Me.BaseDecelLbl)
        Me.GroupBox1.Controls.Add(Me.PositionVal)
        Me.GroupBox1.Controls.Add(Me.MaxSpeedVal)
        Me.GroupBox1.Controls.Add(Me.MicrostepLbl)
        Me.GroupBox1.Controls.Add(Me.MidSpeedVal)
        Me.GroupBox1.Controls.Add(Me.DirectionVal)
        Me.GroupBox1.Controls.Add(Me.MaxDecelLbl)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(292, 324)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ramp Status"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.EncPositionVal)
        Me.GroupBox2.Controls.Add(Me.AutoCorrectVal)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.WindowVal)
        Me.GroupBox2.Controls.Add(Me.RetriesVal)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.DelayVal)
        Me.GroupBox2.Controls.Add(Me.MotorRatioVal)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(316, 47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 324)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Encoder Status"
        '
        'ReadPosBtn
        '
        Me.ReadPosBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ReadPosBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReadPosBtn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ReadPosBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadPosBtn.Location = New System.Drawing.Point(14, 378)
        Me.ReadPosBtn.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ReadPosBtn.Name = "ReadPosBtn"
        Me.ReadPosBtn.Size = New System.Drawing.Size(594, 48)
        Me.ReadPosBtn.TabIndex = 1
        Me.ReadPosBtn.Text = "Read Position"
        Me.ReadPosBtn.UseVisualStyleBackColor = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1323, 877)
        Me.Controls.Add(Me.ReadPosBtn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PositionBox)
        Me.Controls.Add(Me.MotorBox)
        Me.Controls.Add(Me.EncoderBox)
        Me.Controls.Add(Me.MenuTabControl)
        Me.Controls.Add(Me.RampBox)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FrmMain"
        Me.Text = "MBC20WIN"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.HoldCurrentTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RunCurrentTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.RampBox.ResumeLayout(False)
        Me.RampBox.PerformLayout()
        Me.MenuTabControl.ResumeLayout(False)
        Me.MenuTab.ResumeLayout(False)
        Me.MenuTab.PerformLayout()
        Me.ProgramTab.ResumeLayout(False)
        Me.ProgramTab.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.EncoderBox.ResumeLayout(False)
        Me.EncoderBox.PerformLayout()
        Me.MotorBox.ResumeLayout(False)
        Me.MotorBox.PerformLayout()
        Me.PositionBox.ResumeLayout(False)
        Me.PositionBox.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SetupStrip As ToolStripMenuItem
    Friend WithEvents HelpStrip As ToolStripMenuItem
    Friend WithEvents DirectionCfgLbl As Label
    Friend WithEvents DirBackwardRadio As RadioButton
    Friend WithEvents DirForwardRadio As RadioButton
    Friend WithEvents RunCurrentIn As TextBox
    Friend WithEvents RunCurrentTrackBar As TrackBar
    Friend WithEvents RunCurrentLabel As Label
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents BaseDecelIn As TextBox
    Friend WithEvents MaxDecelIn As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents SetDecelBtn As Button
    Friend WithEvents BaseAccelIn As TextBox
    Friend WithEvents MaxAccelIn As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents SetAccelBtn As Button
    Friend WithEvents MidSpeedIn As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents BaseSpeedIn As TextBox
    Friend WithEvents MaxSpeedIn As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents SetSpeedBtn As Button
    Friend WithEvents SlewBtn As Button
    Friend WithEvents HardStopBtn As Button
    Friend WithEvents SoftStopBtn As Button
    Friend WithEvents HoldCurrentIn As TextBox
    Friend WithEvents HoldCurrentTrackBar As TrackBar
    Friend WithEvents HoldCurrentLabel As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents MotorCurrentCfgLbl As Label
    Friend WithEvents CurOnRadio As RadioButton
    Friend WithEvents CurOffRadio As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents HomeBtn As Button
    Friend WithEvents SoftHomeBtn As Button
    Friend WithEvents ZeroHomeBtn As Button
    Friend WithEvents GoNumStepsBtn As Button
    Friend WithEvents NumStepsIn As TextBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Microstep256Radio As RadioButton
    Friend WithEvents Microstep128Radio As RadioButton
    Friend WithEvents Microstep32Radio As RadioButton
    Friend WithEvents Microstep16Radio As RadioButton
    Friend WithEvents Microstep8Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Microstep4Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Microstep2Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Microstep1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents MicrostepCfgLbl As System.Windows.Forms.Label
    Friend WithEvents ComPortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MotorParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBC20SC1UserManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanletoAutomationWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToPositionBtn As System.Windows.Forms.Button
    Friend WithEvents PositionIn As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents EncAutocorrectCfgLbl As System.Windows.Forms.Label
    Friend WithEvents EncAutoOnRadio As System.Windows.Forms.RadioButton
    Friend WithEvents EncAutoOffRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MotorRatioIn As System.Windows.Forms.TextBox
    Friend WithEvents MotorRatioBtn As System.Windows.Forms.Button
    Friend WithEvents SlewTip As System.Windows.Forms.ToolTip
    Friend WithEvents EncRetriesIn As System.Windows.Forms.TextBox
    Friend WithEvents EncRetriesBtn As System.Windows.Forms.Button
    Friend WithEvents EncWindowIn As System.Windows.Forms.TextBox
    Friend WithEvents EncWindowBtn As System.Windows.Forms.Button
    Friend WithEvents EncDelayIn As System.Windows.Forms.TextBox
    Friend WithEvents EncDelayBtn As System.Windows.Forms.Button
    Friend WithEvents SetPositionBtn As System.Windows.Forms.Button
    Friend WithEvents SetPositionIn As System.Windows.Forms.TextBox
    Friend WithEvents BaseSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ConnectionStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BaseDecelLbl As System.Windows.Forms.Label
    Friend WithEvents MaxAccelLbl As System.Windows.Forms.Label
    Friend WithEvents BaseAccelLbl As System.Windows.Forms.Label
    Friend WithEvents MaxSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents MidSpeedLbl As System.Windows.Forms.Label
    Friend WithEvents DeviceIDStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ComPortStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MotorCurrentLbl As System.Windows.Forms.Label
    Friend WithEvents DirectionLbl As System.Windows.Forms.Label
    Friend WithEvents CurPosLbl As System.Windows.Forms.Label
    Friend WithEvents MaxDecelLbl As System.Windows.Forms.Label
    Friend WithEvents DirectionVal As System.Windows.Forms.Label
    Friend WithEvents PositionVal As System.Windows.Forms.Label
    Friend WithEvents MaxDecelerationVal As System.Windows.Forms.Label
    Friend WithEvents BaseDecelerationVal As System.Windows.Forms.Label
    Friend WithEvents MaxAccelerationVal As System.Windows.Forms.Label
    Friend WithEvents BaseAccelerationVal As System.Windows.Forms.Label
    Friend WithEvents MaxSpeedVal As System.Windows.Forms.Label
    Friend WithEvents MidSpeedVal As System.Windows.Forms.Label
    Friend WithEvents BaseSpeedVal As System.Windows.Forms.Label
    Friend WithEvents MotorCurrentVal As System.Windows.Forms.Label
    Friend WithEvents EncPositionVal As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents WindowVal As System.Windows.Forms.Label
    Friend WithEvents RetriesVal As System.Windows.Forms.Label
    Friend WithEvents MotorRatioVal As System.Windows.Forms.Label
    Friend WithEvents DelayVal As System.Windows.Forms.Label
    Friend WithEvents AutoCorrectVal As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents MicrostepVal As Label
    Friend WithEvents MicrostepLbl As Label
    Friend WithEvents ConnectBtn As ToolStripMenuItem
    Friend WithEvents DisconnectBtn As ToolStripMenuItem
    Friend WithEvents MotorStatusTS As ToolStripStatusLabel
    Friend WithEvents AxisStatus As ToolStripStatusLabel
    Friend WithEvents Microstep64Radio As RadioButton
    Friend WithEvents EncoderResetBtn As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents HomeEncStartupOnRadio As RadioButton
    Friend WithEvents HomeEncStartupOffRadio As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents AutostartOnRadio As RadioButton
    Friend WithEvents AutostartOffRadio As RadioButton
    Friend WithEvents PositionCheckBox As CheckBox
    Friend WithEvents RevolutionsIn As TextBox
    Friend WithEvents GoNumOfRevBtn As Button
    Friend WithEvents EncHomeCheckBox As CheckBox
    Friend WithEvents RampBox As GroupBox
    Friend WithEvents MenuTabControl As TabControl
    Friend WithEvents ProgramTab As TabPage
    Friend WithEvents EncoderBox As GroupBox
    Friend WithEvents AxisToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SelectAxisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefineAxisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MotorBox As GroupBox
    Friend WithEvents PositionBox As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents VerifyParametersBtn As Button
    Friend WithEvents ResetDefaultBtn As Button
    Friend WithEvents FactoryResetbtn As Button
    Friend WithEvents SaveConfigBtn As Button
    Friend WithEvents MenuTab As TabPage
    Friend WithEvents SaveAllBtn As Button
    Friend WithEvents ProgramBtn As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents HardRadio As RadioButton
    Friend WithEvents SoftRadio As RadioButton
    Friend WithEvents ProgramCmdIn As ComboBox
    Friend WithEvents ProgramParameterIn As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents CmdParamLbl As Label
    Friend WithEvents CmdTypeLbl As Label
    Friend WithEvents CurProLbl As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents P2SelectBtn As Button
    Friend WithEvents P1SelectBtn As Button
    Friend WithEvents P0SelectBtn As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents ZeroEncOnRadio As RadioButton
    Friend WithEvents ZeroEncOffRadio As RadioButton
    Friend WithEvents ReadPosBtn As Button
    Friend WithEvents ProfileRegisterViewer2 As ProfileRegisterViewer
    Friend WithEvents ProfileRegisterViewer1 As ProfileRegisterViewer
    Friend WithEvents ProfileRegisterViewer0 As ProfileRegisterViewer
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents InchesRadio As RadioButton
    Friend WithEvents MmRadio As RadioButton
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents DistanceBox As TextBox
    Friend WithEvents StepsPerRevBox As TextBox
    Friend WithEvents StepsCalcLbl As Label
    Friend WithEvents LeadPitchBox As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents EncLinesBox As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents MotorRatioCalcLbl As Label
    Friend WithEvents DistanceUnit As Label
    Friend WithEvents LeadPitchUnit As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents LogBox As ListBox
    Friend WithEvents Label29 As Label
    Friend WithEvents RangeVal As Label
    Friend WithEvents SetNumOfStepsBtn As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents RunCurrentAmps As Label
    Friend WithEvents HoldCurrentAmps As Label
End Class
