Public Class FrmMotorParameters
    Dim holdingTorque As Decimal
    Dim RMSCurrent As Decimal
    Dim coilResistance As Decimal
    Dim motorSPR As Integer
    Dim speedRPM As Integer
    Dim speedms As Double
    Dim RMSRunCurrent As Integer
    Dim microstepDiv As Integer
    Dim BEMFVoltage As Decimal
    Dim requiredVoltage As Decimal
    Dim fclk As UInteger = 13200000 'Clock freqeuncy in Hz
    Dim rSense As Decimal = 0.15 'Value of sensing resistor
    Dim Vfs As Decimal = 0.325 'Full-scale voltage of Vref
    Dim BEMFConst As Decimal
    Dim speedRads As Decimal
    Dim IRMS As Decimal


    Private Sub frmMotorParameters_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FrmMotorParameters_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Text that isn't a number, such as "N/A" before the drive is read, gives 0.
        Double.TryParse(FrmMain.MaxSpeedVal.Text, speedms)
        RMSRunCurrent = FrmMain.RunCurrentTrackBar.Value
        Integer.TryParse(FrmMain.MicrostepVal.Text, microstepDiv)
        motorSPR = MBC20.stepsPerRev

        SPRIn.Text = motorSPR
        DesSpdustepsIn.Text = speedms
        RMSRunCurIn.Text = RMSRunCurrent
        MicroDivIn.Text = microstepDiv
    End Sub

    Private Sub CalcVoltageBtn_Click(sender As Object, e As EventArgs) Handles CalcVoltageBtn.Click
        ' Text that isn't a number, or an RMS current of 0, shows "Invalid Number".
        Try
            speedRPM = DesSpdRPMIn.Text
            coilResistance = CoilResIn.Text
            'Calculating BEMFConst in V.s/rad
            BEMFConst = HoldingTorqueIn.Text / (2 * RMSCurIn.Text)
            speedRads = (speedRPM / 60) * 2 * Math.PI
            BEMFVoltage = speedRads * BEMFConst
            BEMFIn.Text = BEMFVoltage

            'Voltage Calculations
            IRMS = ((RMSRunCurrent + 1) / 32) * (Vfs / (rSense + 0.02)) * (1 / Math.Sqrt(2)) 'Calclate the RMS running current in Amps
            ' IRMS is turned back to peak before multiplying by coil plus sense resistance.
            requiredVoltage = CDbl(BEMFVoltage) + CDbl(coilResistance + rSense) * CDbl(IRMS * Math.Sqrt(2))

            ReqVoltageIn.Text = requiredVoltage
            'Microcontroller Speed Calculations
            speedms = (1 / (speedRPM / 60)) / (motorSPR) / 256 / (1 / fclk)
            DesSpdustepsIn.Text = speedms
        Catch ex As Exception
            MessageBox.Show("Invalid Number")
        End Try
    End Sub

    Private Sub MotorParamCancelBtn_Click(sender As Object, e As EventArgs) Handles MotorParamCancelBtn.Click
        Close()
    End Sub
End Class
