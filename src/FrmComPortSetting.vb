' Lets the user choose a serial port: the list is refilled from the system's port names, and
' confirming disconnects the main form's port, renames it and shows the name.
Imports System.IO.Ports
Public Class FrmComPortSetting
    Private mainPort As SerialPort
    Private Sub FrmComPortSetting_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        mainPort = FrmMain.port
    End Sub

    Private Sub ComList_VisibleChanged(sender As Object, e As EventArgs) Handles ComList.VisibleChanged
        Dim portName As String
        ComList.Items.Clear()
        For Each portName In My.Computer.Ports.SerialPortNames
            Dim port As New SerialPort(portName)
            ' Both branches add the name, so a port that fails to open still appears.
            Try
                port.Open()
                ComList.Items.Add(portName)
                port.Close()
            Catch ex As Exception
                ComList.Items.Add(portName)
                port.Close()
            End Try
        Next
    End Sub

    Private Sub SelectComBtn_Click(sender As Object, e As EventArgs) Handles SelectComBtn.Click

        ' With no selection the form closes and the port is left as it was.
        If ComList.SelectedItem Is Nothing Then
            Me.Close()
            Return
        End If

        Call DisconnectPort(mainPort)

        comPort = ComList.SelectedItem.ToString()

        ' SerialPort rejects a name change while it is open; the empty Catch then leaves the
        ' status text unchanged.
        Try
            mainPort.PortName = comPort

            FrmMain.ComPortStatus.Text = MBC20.comPort

        Catch ex As Exception

        End Try

        Me.Close()

    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

End Class
