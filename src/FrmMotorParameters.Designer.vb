<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMotorParameters
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MotorParamCancelBtn = New System.Windows.Forms.Button()
        Me.CalcVoltageBtn = New System.Windows.Forms.Button()
        Me.ReqVoltageIn = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BEMFIn = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MicroDivIn = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RMSRunCurIn = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DesSpdustepsIn = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DesSpdRPMIn = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SPRIn = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CoilResIn = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RMSCurIn = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HoldingTorqueIn = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.MotorParamCancelBtn)
        Me.Panel1.Controls.Add(Me.CalcVoltageBtn)
        Me.Panel1.Controls.Add(Me.ReqVoltageIn)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.BEMFIn)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.MicroDivIn)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.RMSRunCurIn)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.DesSpdustepsIn)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.DesSpdRPMIn)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.SPRIn)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.CoilResIn)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.RMSCurIn)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.HoldingTorqueIn)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(13, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 243)
        Me.Panel1.TabIndex = 0
        '
        'MotorParamCancelBtn
        '
        Me.MotorParamCancelBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotorParamCancelBtn.Location = New System.Drawing.Point(430, 198)
        Me.MotorParamCancelBtn.Name = "MotorParamCancelBtn"
        Me.MotorParamCancelBtn.Size = New System.Drawing.Size(100, 35)
        Me.MotorParamCancelBtn.TabIndex = 25
        Me.MotorParamCancelBtn.Text = "Cancel"
        Me.MotorParamCancelBtn.UseVisualStyleBackColor = True
        '
        'CalcVoltageBtn
        '
        Me.CalcVoltageBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalcVoltageBtn.Location = New System.Drawing.Point(430, 157)
        Me.CalcVoltageBtn.Name = "CalcVoltageBtn"
        Me.CalcVoltageBtn.Size = New System.Drawing.Size(100, 35)
        Me.CalcVoltageBtn.TabIndex = 24
        Me.CalcVoltageBtn.Text = "Calculate"
        Me.CalcVoltageBtn.UseVisualStyleBackColor = True
        '
        'ReqVoltageIn
        '
        Me.ReqVoltageIn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ReqVoltageIn.Enabled = False
        Me.ReqVoltageIn.Location = New System.Drawing.Point(304, 206)
        Me.ReqVoltageIn.Name = "ReqVoltageIn"
        Me.ReqVoltageIn.Size = New System.Drawing.Size(100, 20)
        Me.ReqVoltageIn.TabIndex = 23
        Me.ReqVoltageIn.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.LightCoral
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(289, 16)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Required Minimum Voltage of Power Supply (V)"
        '
        'BEMFIn
        '
        Me.BEMFIn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BEMFIn.Enabled = False
        Me.BEMFIn.Location = New System.Drawing.Point(304, 180)
        Me.BEMFIn.Name = "BEMFIn"
        Me.BEMFIn.Size = New System.Drawing.Size(100, 20)
        Me.BEMFIn.TabIndex = 21
        Me.BEMFIn.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.MistyRose
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(9, 183)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(139, 16)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Back EMF Voltage (V)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 157)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 20)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Voltage Requirements"
        '
        'MicroDivIn
        '
        Me.MicroDivIn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MicroDivIn.Enabled = False
        Me.MicroDivIn.Location = New System.Drawing.Point(430, 124)
        Me.MicroDivIn.Name = "MicroDivIn"
        Me.MicroDivIn.Size = New System.Drawing.Size(100, 20)
        Me.MicroDivIn.TabIndex = 18
        Me.MicroDivIn.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(272, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Microstep Division"
        '
        'RMSRunCurIn
        '
        Me.RMSRunCurIn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RMSRunCurIn.Enabled = False
        Me.RMSRunCurIn.Location = New System.Drawing.Point(430, 99)
        Me.RMSRunCurIn.Name = "RMSRunCurIn"
        Me.RMSRunCurIn.Size = New System.Drawing.Size(100, 20)
        Me.RMSRunCurIn.TabIndex = 16
        Me.RMSRunCurIn.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(272, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 16)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "RMS Run Current"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(267, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(135, 20)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Other Parameters"
        '
        'DesSpdustepsIn
        '
        Me.DesSpdustepsIn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DesSpdustepsIn.Enabled = False
        Me.DesSpdustepsIn.Location = New System.Drawing.Point(430, 51)
        Me.DesSpdustepsIn.Name = "DesSpdustepsIn"
        Me.DesSpdustepsIn.Size = New System.Drawing.Size(100, 20)
        Me.DesSpdustepsIn.TabIndex = 13
        Me.DesSpdustepsIn.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(272, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Desired Speed (ustep/s)"
        '
        'DesSpdRPMIn
        '
        Me.DesSpdRPMIn.Location = New System.Drawing.Point(430, 26)
        Me.DesSpdRPMIn.Name = "DesSpdRPMIn"
        Me.DesSpdRPMIn.Size = New System.Drawing.Size(100, 20)
        Me.DesSpdRPMIn.TabIndex = 11
        Me.DesSpdRPMIn.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Info
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(272, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Desired Speed (RPM)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(267, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Motor Speed"
        '
        'SPRIn
        '
        Me.SPRIn.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SPRIn.Enabled = False
        Me.SPRIn.Location = New System.Drawing.Point(156, 124)
        Me.SPRIn.Name = "SPRIn"
        Me.SPRIn.Size = New System.Drawing.Size(100, 20)
        Me.SPRIn.TabIndex = 8
        Me.SPRIn.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Fullsteps per Revolution"
        '
        'CoilResIn
        '
        Me.CoilResIn.Location = New System.Drawing.Point(157, 92)
        Me.CoilResIn.Name = "CoilResIn"
        Me.CoilResIn.Size = New System.Drawing.Size(100, 20)
        Me.CoilResIn.TabIndex = 6
        Me.CoilResIn.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Info
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Coil Resistance (Ohms)"
        '
        'RMSCurIn
        '
        Me.RMSCurIn.Location = New System.Drawing.Point(157, 60)
        Me.RMSCurIn.Name = "RMSCurIn"
        Me.RMSCurIn.Size = New System.Drawing.Size(100, 20)
        Me.RMSCurIn.TabIndex = 4
        Me.RMSCurIn.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Info
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "RMS Current (A)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Holding Torque (Nm)"
        '
        'HoldingTorqueIn
        '
        Me.HoldingTorqueIn.Location = New System.Drawing.Point(157, 28)
        Me.HoldingTorqueIn.Name = "HoldingTorqueIn"
        Me.HoldingTorqueIn.Size = New System.Drawing.Size(100, 20)
        Me.HoldingTorqueIn.TabIndex = 1
        Me.HoldingTorqueIn.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Motor Ratings"
        '
        'frmMotorParameters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 266)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmMotorParameters"
        Me.Text = "Voltage Calculator"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents HoldingTorqueIn As TextBox
    Friend WithEvents SPRIn As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CoilResIn As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents RMSCurIn As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DesSpdustepsIn As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents DesSpdRPMIn As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents MicroDivIn As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents RMSRunCurIn As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ReqVoltageIn As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents BEMFIn As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents MotorParamCancelBtn As Button
    Friend WithEvents CalcVoltageBtn As Button
End Class
