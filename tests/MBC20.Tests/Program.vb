''' <summary>
''' Starts the program as Startup.Main does, on a thread of its own, and runs each test's steps on
''' that thread, where its default form instances live. The stand-in drive (stubs/start-drive.sh)
''' is at DrivePort and logs every line it receives to DriveLog.
''' </summary>
Module Program
    Public Const DrivePort As String = "/dev/ttyUSB0"
    Public ReadOnly DriveLog As String = If(Environment.GetEnvironmentVariable("DRIVE_LOG"), "/tmp/mbc20-drive.log")
    Private main As FrmMain

    Public ReadOnly Property Window As FrmMain
        Get
            If main Is Nothing Then
                Dim ui As New Thread(AddressOf Startup.Main)
                ui.SetApartmentState(ApartmentState.STA)
                ui.IsBackground = True
                ui.Start()
                Do While main Is Nothing
                    Thread.Sleep(100)
                    main = Application.OpenForms.OfType(Of FrmMain)().FirstOrDefault(Function(f) f.IsHandleCreated)
                Loop
            End If
            Return main
        End Get
    End Property

    Public Sub OnUi(steps As Action)
        Window.Invoke(steps)
    End Sub

    ''' <summary>
    ''' Connects to the drive at address 0 through the Connect menu item, unless already connected.
    ''' </summary>
    Public Sub Connect()
        If Not connected Then
            Window.port.PortName = DrivePort
            Window.ConnectBtn.PerformClick()
        End If
        axis = "0"
        Window.MenuTabControl.SelectedTab = Window.MenuTab
    End Sub

    ''' <summary>
    ''' Disconnects and connects again as on a fresh start, when the "@" query is sent.
    ''' </summary>
    Public Sub Reconnect()
        Window.DisconnectBtn.PerformClick()
        MBC20.startup = True
        Window.ConnectBtn.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens a form from its menu item and lets its Shown handler run.
    ''' </summary>
    Public Function Open(Of T As Form)(item As ToolStripMenuItem) As T
        item.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Raises a control's event as a user would, through its protected On... method.
    ''' </summary>
    Public Sub Raise(control As Control, method As String, args As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    ''' <summary>
    ''' Types one key into a box and tells whether the box's filter let it through.
    ''' </summary>
    Public Function Accepts(box As TextBox, key As Char) As Boolean
        Dim args As New KeyPressEventArgs(key)
        Raise(box, "OnKeyPress", args)
        Return Not args.Handled
    End Function

    ''' <summary>
    ''' Clicks the button named answer on the next message box that opens, and counts the boxes answered.
    ''' </summary>
    Public Answered As Integer
    Public Sub AnswerNextMessageBox(answer As String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                   If box IsNot Nothing Then
                                       timer.Stop()
                                       Answered += 1
                                       box.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Public Function LogLines() As String()
        Return Window.LogBox.Items.Cast(Of String)().ToArray()
    End Function

    Public Function LastLog() As String
        Dim entry = LogLines().Last()
        Return entry.Substring(entry.IndexOf("] ") + 2)
    End Function

    ''' <summary>
    ''' The number of lines the drive has received so far, to pass to SentSince.
    ''' </summary>
    Public Function DriveMark() As Integer
        Return ReadDriveLog().Length
    End Function

    ''' <summary>
    ''' The lines the drive received after the mark, once it has caught up with what was written.
    ''' </summary>
    Public Function SentSince(mark As Integer, Optional last As String = Nothing) As String()
        Dim lines = ReadDriveLog().Skip(mark).ToArray()
        Dim waited = 0
        Do While last IsNot Nothing AndAlso Not lines.Contains(last) AndAlso waited < 2000
            Thread.Sleep(50)
            waited += 50
            lines = ReadDriveLog().Skip(mark).ToArray()
        Loop
        Return lines
    End Function

    Private Function ReadDriveLog() As String()
        Using reader As New StreamReader(New FileStream(DriveLog, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return reader.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function
End Module
