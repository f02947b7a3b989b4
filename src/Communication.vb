''' <summary>
''' Serial line helpers shared by every form. Each command is one line ending in the port's
''' NewLine (CR LF), and each reply is one such line.
''' </summary>
Module Communication

    ''' <summary>
    ''' Writes one command line, for example "@0VBS".
    ''' </summary>
    Public Sub SendASCII(ByRef port As SerialPort, ByVal text As String)
        port.WriteLine(text)
    End Sub

    ''' <summary>
    ''' Returns one reply line without its line end, or "" when nothing comes within the port's
    ''' ReadTimeout.
    ''' </summary>
    Public Function ReceiveASCII(ByRef port As SerialPort) As String
        Try
            Return port.ReadLine()
        Catch ex As TimeoutException
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Drops any input not read yet.
    ''' </summary>
    Public Sub ClearBuffer(ByRef port As SerialPort)
        port.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' Opens the port and loads every drive setting into the window. A port that can't be opened
    ''' is logged and leaves the connection as it was.
    ''' </summary>
    Public Sub ConnectPort(ByRef port As SerialPort)
        Try
            port.Open()
        Catch ex As Exception
            PrintLog("Failed to connect to " & port.PortName & ": " & ex.Message)
            Return
        End Try
        connected = True
        FrmMain.ConnectionStatus.Text = "Connected"
        FrmMain.ComPortStatus.Text = port.PortName
        PrintLog("Connected to " & port.PortName)
        busy = True
        VerifyParameters(port)
        busy = False
    End Sub

    Public Sub DisconnectPort(ByRef port As SerialPort)
        If port.IsOpen Then
            port.Close()
        End If
        connected = False
        FrmMain.ConnectionStatus.Text = "Disconnected"
        PrintLog("Disconnected from " & port.PortName)
    End Sub

    ''' <summary>
    ''' Connects at start-up only when the port exists on this machine.
    ''' </summary>
    Public Sub AutoConnect(ByRef port As SerialPort)
        If My.Computer.Ports.SerialPortNames.Contains(port.PortName) Then
            ConnectPort(port)
        End If
    End Sub

End Module
